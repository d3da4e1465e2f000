' Reads the screen-definition XML from a path chosen by system type, deserializes it into
' mXml画面定義, converts it to item data and then sets the screen items. When no file exists,
' subXML_NoFile runs before the conversion instead.
Option Explicit On

Imports System.Xml.Serialization
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.MultiRow.InputMan

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------
    '機能：画面定義（XML)データ取得
    '引数：なし
    '戻値：なし
    '備考：
    '-----------------------------------------------------------------------
    Private Sub subXml_画面定義_Read()
        Dim objReader As System.IO.StreamReader
        ' With system type 1, the system directory is tried first and the application path is used
        ' only if that file is absent.
        If gobjCommDB.gintSYS_TYPE = 1 Then
            mstrXml画面定義_File = gobjCommDB.mstrSYSTEM_DIR & mstr画面定義_File '画面定義ファイル名
            If System.IO.File.Exists(mstrXml画面定義_File) = False Then
                mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File '画面定義ファイル名
            End If
        Else
            mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File '画面定義ファイル名
        End If
        '=================
        'XML取得
        '=================
        If System.IO.File.Exists(mstrXml画面定義_File) = True Then
            ' The file is read as Shift_JIS text.
            objReader = New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)
            Try
                ' Conversion and screen setup run only after deserialization succeeds; an
                ' exception in any of them closes the reader and shows message 90/90 when
                ' FncGET_MSG returns true.
                Me.mXml画面定義 = CType(serializer.Deserialize(objReader), XmlData)
                objReader.Close()

                'XMLデータを項目Dataに変換
                subXml_to_項目Data()

                ' 画面項目セット処理
                sub画面項目セット処理()

            Catch ex As Exception
                objReader.Close()
                If gobjCommDB.FncGET_MSG(90, 90) Then
                    MsgBox(gobjCommDB.mstrMsg_1)
                End If
            End Try
        Else
            ' The screen-item setup step is not called on this path.
            subXML_NoFile()
            subXml_to_項目Data()

        End If
    End Sub

End Class
