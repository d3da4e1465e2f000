Imports GrapeCity.Win.MultiRow
''' <summary>
''' Cells come from InitializeComponent; the two price columns stay hidden at zero width.
''' </summary>
Class Template売価SUB
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
