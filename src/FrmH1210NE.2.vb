' Declares NnsTextBox fields for the partial form class FrmH1210NE, which its other partial parts
' can create, place and handle. Since each field is WithEvents, a class method whose Handles
' clause names a field receives that box's events. Option Strict Off lets this class use implicit
' narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each field starts as Nothing, and reassigning a WithEvents field moves its handlers from the
    ''' old box to the new one.
    ''' </summary>
    Private WithEvents txt税抜原価1_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類1_1_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価1_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税分類1_2_売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売価1_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価1_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特原価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特原価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特売価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特売価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD2 As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' Being Private, these boxes are reachable only from members of FrmH1210NE, across all its
    ''' partial files.
    ''' </summary>
    Private WithEvents txt税分類3_1_原価 As NnsTextBox.NnsTextBox
End Class
