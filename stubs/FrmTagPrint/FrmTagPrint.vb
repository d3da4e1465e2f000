'******************************************************
'Stand-in for the label printing program FrmTagPrint.exe, which is not rebuilt here.
'H1210NE's subLabelPrint starts it with 32 arguments. Instead of printing, it writes the
'arguments it received as one line (separated by tabs) to FrmTagPrint.txt beside itself,
'replacing what was there, and exits.
'******************************************************
Imports System.IO
Imports System.Text

Module FrmTagPrint

    Sub Main(ByVal args As String())
        Dim strPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FrmTagPrint.txt")
        File.WriteAllText(strPath, String.Join(vbTab, args) & vbCrLf, New UTF8Encoding(False))
    End Sub
End Module
