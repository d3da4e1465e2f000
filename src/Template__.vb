''' <summary>
''' Defines a GrapeCity MultiRow template whose constructor runs InitializeComponent.
''' </summary>
Public Class Template売価
    Inherits GrapeCity.Win.MultiRow.Template

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
