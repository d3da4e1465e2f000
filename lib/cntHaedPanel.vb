Namespace cntHaedPanel

    '******************************************************
    'NAME         : cntHeadPanel
    'NOTE         : ヘッダーパネル
    '               mcntHP_NAME  0:タイトル 1:プログラムID 2:バージョン 3,4:店舗 5,6:端末 7,8,9:担当者
    '               (見出し・値の組)を mcntHP_Disp で表示する。値は入れたまま返す。
    '               左下（処理区分の表示欄）は空けておく
    '******************************************************
    Public Class cntHeadPanel
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Entries start as Nothing and reach the labels only through mcntHP_Disp; mcntHP_Init
        ''' blanks them.
        ''' </summary>
        Public mcntHP_NAME(9) As String

        Private ReadOnly mlblName(9) As Label

        Public Sub New()
            ' One rectangle per index, in the same order as mcntHP_NAME; index 0 is the wide title
            ' at the top.
            Dim rec() As Rectangle = {New Rectangle(170, 6, 672, 44), New Rectangle(8, 6, 150, 20), New Rectangle(8, 28, 150, 20),
                New Rectangle(250, 64, 80, 24), New Rectangle(330, 64, 60, 24), New Rectangle(400, 64, 80, 24), New Rectangle(480, 64, 60, 24),
                New Rectangle(560, 64, 70, 24), New Rectangle(630, 64, 60, 24), New Rectangle(690, 64, 300, 24)}
            For i As Integer = 0 To 9
                mlblName(i) = New Label With {.Bounds = rec(i), .TextAlign = ContentAlignment.MiddleLeft}
                Controls.Add(mlblName(i))
            Next
            mlblName(0).TextAlign = ContentAlignment.MiddleCenter
            ' The title keeps the control's font family but is drawn 18 point bold.
            mlblName(0).Font = New Font(Font.FontFamily, 18, FontStyle.Bold)
        End Sub

        '表示名を空にする
        Public Sub mcntHP_Init()
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
            Next
            ' Redraws right away so the cleared names replace what was shown.
            mcntHP_Disp()
        End Sub

        '表示名を全て表示し直す
        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 9
                mlblName(i).Text = mcntHP_NAME(i)
            Next
            ' Repaints at once, instead of waiting for the next paint cycle.
            Refresh()
        End Sub

    End Class

End Namespace
