Imports System.Reflection
Imports System.Runtime.CompilerServices

'******************************************************
'NOTE         : 画面テストはプログラムと同じに、このフォルダーから起動したプロセスで動かす。
'               画面は設定ファイルを Application.StartupPath の INI から読み、Mono ではそれが
'               起動したファイル（テストホスト）の場所になるため。
'               mono H1210NE.Tests.exe <クラス> <テスト> で、そのテストをこのプロセスで実行する
'******************************************************
Public Module FormProcess

    ''' <summary>
    ''' Runs inside the process that SubInProgram starts. args(0) is a test class's full name and
    ''' args(1) is the test method's name. A fresh instance is made with its parameterless
    ''' constructor and the method is invoked on it. Exit code 0 tells the parent that the test
    ''' passed.
    ''' </summary>
    Public Function Main(ByVal args() As String) As Integer
        Try
            Dim typ As Type = GetType(FormProcess).Assembly.GetType(args(0))
            typ.GetMethod(args(1)).Invoke(Activator.CreateInstance(typ), Nothing)
            Return 0
        Catch ex As TargetInvocationException
            Console.Error.WriteLine(ex.InnerException.ToString())
            Return 1
        End Try
    End Function

    '■ テストの本体を、このフォルダーから起動したプロセスで動かす（そのプロセスの中ではそのまま動かす）
    Public Sub SubInProgram(ByVal objTest As Object, ByVal sub本体 As Action, <CallerMemberName> Optional ByVal strTest As String = "")
        ' A match means this process is already the child started from mstrPATH, so the body runs
        ' directly. The trailing separator is trimmed so that the comparison is against
        ' StartupPath, which ends without one.
        If Path.GetFullPath(Application.StartupPath) = Path.GetFullPath(mstrPATH).TrimEnd(Path.DirectorySeparatorChar) Then
            sub本体()
            Return
        End If
        Dim psi As New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2}", Path.Combine(mstrPATH, "H1210NE.Tests.exe"), objTest.GetType().FullName, strTest)) With {
            .WorkingDirectory = mstrPATH, .UseShellExecute = False, .RedirectStandardError = True}
        Using prc As Process = Process.Start(psi)
            ' Stderr is read to its end before WaitForExit, so the child cannot stall on a full
            ' error pipe while the parent waits.
            Dim strErr As String = prc.StandardError.ReadToEnd()
            prc.WaitForExit()
            Assert.True(prc.ExitCode = 0, strErr)
        End Using
    End Sub

End Module
