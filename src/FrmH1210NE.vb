' Declares the state of a Windows Forms form as class fields. It has Friend WithEvents labels,
' panels and a tab page, a private Template売価SUB instance, and an Int32 processing-mode field with
' its named constants. It also has per-section last-field integers for focus movement and public
' function-key code constants. The Friend WithEvents controls can be reached from anywhere in the
' assembly and can be bound to handlers through Handles clauses. Each Const is fixed at compile
' time, so every comparison against one picks up a change to its value only after a rebuild.
Imports clsBSYOHN
Imports clsSYOHN_H_NE
Imports clsHINBAN
Imports Oracle.DataAccess.Client
Imports System.Xml
Imports clsCommDB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface and Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These labels follow a numeric scheme of a group digit 1, 2 or 3 plus an optional _1 or _2
    ''' sub-suffix. Renaming one breaks, at compile time, every Handles clause or statement that
    ''' names it.
    ''' </summary>
    Friend WithEvents lbl税率1_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価1 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価1 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD As System.Windows.Forms.Label
    Friend WithEvents lbl税率1_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称1_2_売価 As System.Windows.Forms.Label
    ''' <summary>
    ''' PnlMulti_0 and the labels ending in _0 share the _0 suffix, apart from the numbered groups 1
    ''' to 3.
    ''' </summary>
    Friend WithEvents PnlMulti_0 As System.Windows.Forms.Panel
    Friend WithEvents lbl特売価格_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原単価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価_0 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD_0 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名_0 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tab価格設定 As System.Windows.Forms.TabPage
    Friend WithEvents lbl仕入単品CD3 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD2 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類3_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_1_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_1_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名3 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先3 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名2 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Template21 is not declared WithEvents, so no Handles clause can target it. Any event
    ''' subscription on it must go through AddHandler instead.
    ''' </summary>
    Private Template21 As Template売価SUB
    ''' <summary>
    ''' PnlSYCAST and the four labels below it are WithEvents like the rest, so handlers can be
    ''' attached declaratively.
    ''' </summary>
    Friend WithEvents PnlSYCAST As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl発注コード As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl発注継続フラグ As System.Windows.Forms.Label

    ''' <summary>
    ''' A Dim at class level is Private, so only this class reads or writes the mode. It starts at
    ''' 0, the value of フリー, until assigned.
    ''' </summary>
    Dim mint処理区分 As Int32
    ''' <summary>
    ''' The mode values are 0, 1, 2, 4, 5 and 6, with 3 left unused. A new mode needs a value
    ''' outside this set, or it becomes indistinguishable from an existing one.
    ''' </summary>
    Const フリー As Integer = 0
    Const 新規 As Integer = 1
    Const 変更 As Integer = 2
    Const 出力 As Integer = 4
    Const 印字 As Integer = 5
    Const 設定 As Integer = 6

    '------------------ XML 定義書 定数

    ''VBの定義

    Dim mstrXml画面定義_File As String

    ''共通変数

    Dim mblnFButton_On As Boolean   '' F1 ~ F12ボタンがクリックされた時、True ''


    ''次の行に移るときのVInterval
    Const C_LineInterval As Integer = 22


    '' FOCUS 移動用

    Dim mintLastFieldOfMain As Integer
    ''' <summary>
    ''' One Integer per form section holds that section's last field index for focus movement. Each
    ''' is 0 until assigned.
    ''' </summary>
    Dim mintLastFieldOfHatyu As Integer
    Dim mintLastFieldOfSetmf As Integer
    Dim mintLastFieldOfEtc As Integer
    Dim mintLastFieldOfHukin As Integer
    Dim mintLastFieldOfKakaku As Integer


    ''Form 再表示制御変数

    '' ファンクションキー定数
    Public Const F終了 As Integer = 1
    ''' <summary>
    ''' Function-key codes are Public Const, so other classes compile these values into themselves.
    ''' The values cover 1 to 23 except 14, 15 and 16, each used once. Declaration order is not
    ''' numeric, because F店舗 is 10 and F自動採番 is 2. A new code must be checked against the whole list
    ''' to avoid a duplicate.
    ''' </summary>
    Public Const F中止 As Integer = 3
    Public Const F印刷 As Integer = 4
    Public Const Fフリー As Integer = 5
    Public Const F新規 As Integer = 6
    Public Const F変更 As Integer = 7
    Public Const F削除 As Integer = 8
    Public Const F出力 As Integer = 9
    Public Const F検索 As Integer = 11
    Public Const F実行 As Integer = 12
    Public Const F担当 As Integer = 13
    Public Const F設定 As Integer = 17
    Public Const F店ｺﾋﾟｰ As Integer = 19
    Public Const F店削除 As Integer = 20
    Public Const F店舗 As Integer = 10
    Public Const F商品前回 As Integer = 22
    Public Const F商品参照 As Integer = 23
    Public Const F明細変更 As Integer = 18
    Public Const F変更履歴 As Integer = 21
    Public Const F自動採番 As Integer = 2

    ''印刷で使用する

    Dim mintSetmfCount As Integer

End Class
