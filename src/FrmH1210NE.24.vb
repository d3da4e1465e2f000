' Shows a product picture for the maker code and item number typed on the form, looking it up
' under a base folder held in item data 119, and lets a click open it in a larger dialog.
' Sub商品画像表示 sets the shared flag gblnImage_Get, which PicImage_Click reads to decide whether to
' open the dialog.
Imports System.IO
Imports cntFC = cntFkeyPanel.cntFC

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '有効行データ保持

#Region "画像取得"
    Private Sub Sub商品画像表示()

        '画像を表示するか？
        If gobjSyohn.mbln有効(9) And gobjSyohn.mbln有効(F実行) = True Then
            Dim wmei_code As Integer
            Dim whin_Code As String
            Dim wfil_file As String
            Dim wfil_file2 As String
            Dim wfil_nothing As String

            ' Blank maker text compares equal to Nothing, so it becomes 0 and no picture is
            ' loaded; non-numeric text makes CInt throw.
            If Trim(Me.txtメーカー.Text) = Nothing Then
                wmei_code = 0
            Else
                wmei_code = CInt(Me.txtメーカー.Text)
            End If

            whin_Code = Trim(Me.txt品番.Text)
            ' For base folder Img, maker 12 and item AB1 this gives Img\12\AB1.jpg, and the .bmp
            ' name below is the fallback.
            wfil_file = Trim(Me.mudt項目Data(119).mstrMemo1) & "\" & Format(wmei_code, "#0") & "\" & whin_Code & ".jpg"
            wfil_file2 = Trim(Me.mudt項目Data(119).mstrMemo1) & "\" & Format(wmei_code, "#0") & "\" & whin_Code & ".bmp"
            wfil_nothing = Trim(Me.mudt項目Data(119).mstrMemo1) & "\NON_IMAGE.jpg"

            gblnImage_Get = False
            '画像なしorコード無し

            If wmei_code = 0 Or whin_Code = "" Then
                '何もしない
            Else
                gblnImage_Get = False

                Me.PicImage.Visible = True

                If File.Exists(wfil_file) Then
                    ' Reading the bytes into memory first means the shown image does not keep the
                    ' file itself open.
                    Dim fs As New MemoryStream(File.ReadAllBytes(wfil_file))
                    PicImage.Image = Image.FromStream(fs)
                    fs = Nothing
                    gblnImage_Get = True
                ElseIf File.Exists(wfil_file2) Then
                    Dim fs As New MemoryStream(File.ReadAllBytes(wfil_file2))
                    PicImage.Image = Image.FromStream(fs)
                    fs = Nothing
                    gblnImage_Get = True
                ElseIf File.Exists(wfil_nothing) Then
                    ' The placeholder leaves the flag False, so clicking it opens no dialog.
                    Dim fs As New MemoryStream(File.ReadAllBytes(wfil_nothing))
                    PicImage.Image = Image.FromStream(fs)
                    fs = Nothing
                Else
                    ' With no file at all, the box is hidden but the flag is still set True.
                    Me.PicImage.Visible = False
                    gblnImage_Get = True
                End If


            End If

        Else
            'その他
        End If
    End Sub

    Private Sub PicImage_Click(sender As Object, e As EventArgs) Handles PicImage.Click

        If gblnImage_Get = True Then
            Dim OBJ As New FrmH1210NE_画像
            OBJ.PicImage.Image = Me.PicImage.Image
            OBJ.ShowDialog()
            OBJ = Nothing
            ' After the dialog closes, the function-key panel is redrawn for F1戻る.
            CntFP.cntsubFP_Disp(cntFC.F1戻る)
        End If
    End Sub

#End Region

End Class
