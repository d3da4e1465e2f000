' Sets up the entry form for tax-split price pairs and starts the program.
' SubTAX_Multi_New_Display puts "0" in every tax-included and tax-excluded price box for a new
' record. Sub顧客売価処理 fills the empty half of a text-box pair from the other half through gobjTax.
' fncStartMain sets the window style, opens the common database connection if it is not already
' open, and copies the XML initial settings into globals.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports System.Data.OleDb
Imports Oracle.DataAccess.Client

Partial Public Class FrmH1210NE
    Inherits Form

    'テキストボックスオブジェクト(印字):税区分売上

    Private Sub SubTAX_Multi_New_Display()
        '新規登録用のprivate関数
        Me.txt税込売価1_1.Text = "0"
        ' Both halves of each pair are reset, so no amount from the previous record carries into a
        ' new one.
        Me.txt税抜売価1_1.Text = "0"

        Me.txt税込売価1_2.Text = "0"
        Me.txt税抜売価1_2.Text = "0"

        Me.txt税込原価1_1.Text = "0"
        Me.txt税抜原価1_1.Text = "0"

        Me.txt税込売価2_1.Text = "0"
        Me.txt税抜売価2_1.Text = "0"

        Me.txt税込売価2_2.Text = "0"
        Me.txt税抜売価2_2.Text = "0"

        Me.txt税込原価2_1.Text = "0"
        Me.txt税抜原価2_1.Text = "0"

        Me.txt税込売価3_1.Text = "0"
        Me.txt税抜売価3_1.Text = "0"

        Me.txt税込売価3_2.Text = "0"
        Me.txt税抜売価3_2.Text = "0"

        Me.txt税込原価3_1.Text = "0"
        Me.txt税抜原価3_1.Text = "0"

    End Sub

    ''' <summary>
    ''' intTAG picks a box in cntTextBox, and F店舗 is the offset to its partner box. A partner is
    ''' only filled while it still holds 0, so a value the user typed in is never overwritten. Any
    ''' other tag does nothing.
    ''' </summary>
    Private Sub Sub顧客売価処理(ByVal intTAG As Integer)
        Dim intKyaku4 As Decimal
        Dim intHinmei As Decimal

        Select Case intTAG
            Case 97, 98, 99, 100, 101, 102, 103, 104, 105, 106

                ' CType throws if either box holds text that is not numeric, so this needs a
                ' number in both boxes.
                intKyaku4 = CType(cntTextBox(intTAG).Text, Decimal)
                intHinmei = CType(cntTextBox(intTAG + F店舗).Text, Decimal)
                If intHinmei = 0 Then
                    ' When 税区分売上 is 2 the value is copied unchanged. Any other code converts it
                    ' through gobjTax.
                    If CInt(Me.txt税区分売上.Text) = 2 Then
                        cntTextBox(intTAG + F店舗).Text = cntTextBox(intTAG).Text
                    Else
                        ' The setup fields go in before subTAXIN runs. mintInKeta 0 is passed as
                        ' the digit setting and gintHasuu as the rounding type.
                        gobjTax.mdecTAXOutData = intKyaku4
                        gobjTax.mintTAX = CInt(gdecTax)
                        gobjTax.mintInType = gintHasuu
                        gobjTax.mintInKeta = 0
                        gobjTax.subTAXIN()
                        ' "#,##0" writes a whole number with group separators; for example, 12345
                        ' is shown as "12,345".
                        cntTextBox(intTAG + F店舗).Text = Format(gobjTax.mdecTAXInData, "#,##0")
                    End If
                End If

            ' Same as above in reverse: the partner box at intTAG - F店舗 is filled from this box
            ' with subTAXOut.
            Case 107, 108, 109, 110, 111, 112, 113, 114, 115, 116

                intKyaku4 = CType(cntTextBox(intTAG - F店舗).Text, Decimal)
                intHinmei = CType(cntTextBox(intTAG).Text, Decimal)
                If intKyaku4 = 0 Then
                    If CInt(Me.txt税区分売上.Text) = 2 Then
                        cntTextBox(intTAG - F店舗).Text = cntTextBox(intTAG).Text
                    Else
                        gobjTax.mdecTAXInData = intHinmei
                        gobjTax.mintTAX = CInt(gdecTax)
                        gobjTax.mintInType = gintHasuu
                        gobjTax.mintInKeta = 0
                        gobjTax.subTAXOut()
                        cntTextBox(intTAG - F店舗).Text = Format(gobjTax.mdecTAXOutData, "#,##0")
                    End If
                End If

        End Select

    End Sub

    Public Function fncStartMain() As Boolean

        Dim blnRet As Boolean

        gstrVER = "Ver " & Me.ProductVersion

        '１レコード削除時にコードコントロールの問題を回避
        Me.ControlBox = False

        Me.Text = " "

        '最大化無効
        Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Hide
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'アプリケーションのスタートアップパスを取得
        gstrAPL_PATH = Application.StartupPath

        gobjCommDB.mstrPATH = gstrAPL_PATH
        gobjCommDB.mstrPGMID = gstrPGMID

        ' An open connection is reused. Otherwise pfc共通開始 has to succeed before any settings are
        ' read, and a failure shows a message and returns False.
        If gobjCommDB.mcnnMate.State = ConnectionState.Open Then
        Else
            blnRet = gobjCommDB.pfc共通開始()
            If blnRet = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Return False
            End If
        End If

        ' Every setting is converted with CInt, CLng or CBool, so a value in the XML that cannot
        ' be converted throws here.
        gintIni会社 = CInt(gobjCommDB.Xml初期設定.Xml会社)
        gintIni店舗 = CInt(gobjCommDB.Xml初期設定.Xml店舗)
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = CInt(gobjCommDB.Xml初期設定.Xml端末)
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = CLng(gobjCommDB.Xml初期設定.Xml担当者)
        gintInt複数起動 = CInt(gobjCommDB.Xml初期設定.Xml複数起動)
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_READ_Last)

        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last)

        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG

        gintIni端末Level = CInt(gobjCommDB.Xml初期設定.Xml端末Level)
        gintIni担当Level = CInt(gobjCommDB.Xml初期設定.Xml担当Level)
        gintIniメンテMode = CInt(gobjCommDB.Xml初期設定.XmlメンテMode)
        gblnIni実行chk = CBool(gobjCommDB.Xml初期設定.Xml実行チェック)
        gintIniSuperPassWord = CInt(gobjCommDB.Xml初期設定.XmlSuperPassWord)
        gintIniPrintNo = CInt(gobjCommDB.Xml初期設定.XmlPrintNo)
        gintIni検索 = CInt(gobjCommDB.Xml初期設定.Xml検索)
        gintIni処理店舗 = CInt(gobjCommDB.Xml初期設定.Xml処理店舗)
        gintIniMATE = CInt(gobjCommDB.Xml初期設定.XmlMATE)

        ' True means the connection and all the globals are ready for use.
        Return True

    End Function

End Class
