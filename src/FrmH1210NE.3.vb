' Declares part of a maintenance form: the WithEvents text box and template fields, per-item
' arrays sized from one item count, the screen-definition file name with its XML serializer and
' Shift_JIS encoding, and the constructors. Each overloaded constructor first chains to the
' parameterless one, so InitializeComponent and the Mrs売価 grid setup run before any
' caller-supplied value is stored.
Imports System.Text

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    Private WithEvents txt税分類3_1_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価3_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価3_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類3_2_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価3_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価3_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類2_1_原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原価2_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原価2_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類2_1_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価2_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価2_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類2_2_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価2_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価2_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先2 As NnsTextBox.NnsTextBox
    Private WithEvents Template売価Sub As Template売価SUB
    Private WithEvents txtSYCATA_10 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_9 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_8 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_7 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_6 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_5 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_4 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_3 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_2 As NnsTextBox.NnsTextBox
    Private WithEvents txtSYCATA_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt発注コード As NnsTextBox.NnsTextBox
    Private WithEvents txt発注継続フラグ As NnsTextBox.NnsTextBox

    ''' <summary>
    ''' The arrays below use this value as their upper bound, so each holds 163 slots, indexes 0 to
    ''' 162. Field initializers run in declaration order, so this line must stay above them for the
    ''' bound to be 162 rather than 0.
    ''' </summary>
    Private mintMax_項目 As Integer = 162   '項目数
    '画面のlocateなどの情報をもつ構造体
    Private mudt項目Data(mintMax_項目) As 項目
    Private mbln有効(mintMax_項目) As Boolean
    Private ReadOnly mstr画面定義_File As String = "\INI\H1210NE_商品マスタメンテ.xml"
    Private ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private mXml画面定義 As New XmlData
    ''' <summary>
    ''' Bound to XmlData, the same type as mXml画面定義, so it can read or write that object.
    ''' </summary>
    Private serializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))
    Private cntTextBox(mintMax_項目) As TextBox

    ''' <summary>
    ''' An upper bound of 24 gives 25 flags, indexes 0 to 24.
    ''' </summary>
    Private Fkey(24) As Boolean

    Private mconCONTROL As New Control    'コピペ用コントロール保管
    '20041101-------------------------------------------------↓
    Private mlbl処理区分 As New Label       '処理区分

    '他のフォームから呼ばれた場合 True設定
    Public mblnReturn As Boolean = False
    Private mblnCalledFromMenu As Boolean = False   '03.02.16

    Private gintInTenpo As Integer = -1   '店舗コード   2007/04/25
    Private glngInJan As Long = 0

    Private mstrCalled As String = ""      '2011/05/12
    ''' <summary>
    ''' 通常のコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()

        ' Both gradient stops use the same color, so alternating rows show one flat tint rather
        ' than a visible gradient.
        Mrs売価.AlternatingRowsDefaultCellStyle.GradientColors = New Color() {Color.FromArgb(192, 255, 255), Color.FromArgb(192, 255, 255)}
        Mrs売価.AlternatingRowsDefaultCellStyle.GradientDirection = GrapeCity.Win.MultiRow.GradientDirection.Center
        Mrs売価.AlternatingRowsDefaultCellStyle.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Vertical

        ' Registering Enter with MoveToNextCell makes the Enter key advance to the next cell of
        ' the grid.
        Mrs売価.ShortcutKeyManager.Register(GrapeCity.Win.MultiRow.SelectionActions.MoveToNextCell, Keys.Enter)

        ' Typing into a cell starts editing at once. With AllowUserToAddRows set to False on the
        ' next line, the grid shows no blank row for new entries.
        Mrs売価.EditMode = GrapeCity.Win.MultiRow.EditMode.EditOnKeystroke
        Mrs売価.AllowUserToAddRows = False

    End Sub

    ''' <summary>
    ''' メニューのモニター中フォームから呼ばれた場合に対応
    ''' </summary>
    ''' <param name="strArg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal strArg As String)

        Call Me.New()

    End Sub

    ''' <summary>
    ''' 呼び出し元フォームから呼ばれた場合
    ''' </summary>
    ''' <param name="objCommDB"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
        ' Runs the default setup first, then keeps the caller's DB object in gobjCommDB.
        Call Me.New()

        gobjCommDB = objCommDB

    End Sub

    ''' <summary>
    ''' 呼び出し元フォームから呼ばれた場合  2011/05/12
    ''' </summary>
    ''' <param name="objCommDB"></param>
    ''' <param name="strArg"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strArg As String)
        Call Me.New()
        ' Only this overload sets mstrCalled; the other constructors leave it at its initial
        ' value.
        mstrCalled = strArg

        gobjCommDB = objCommDB
    End Sub

End Class
