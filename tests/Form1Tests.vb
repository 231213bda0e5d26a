Imports System.IO
Imports Xunit

' Each test runs Form1 in a fresh temporary working folder holding testing.mdb made from src/testing.sql.
Public Class Form1Tests
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Sqlite(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "testing.sql")))
    End Sub

    Private Shared Function Sqlite(sql As String) As String
        Dim info As New ProcessStartInfo("sqlite3", "testing.mdb") With {
            .RedirectStandardInput = True, .RedirectStandardOutput = True, .UseShellExecute = False}
        Using p = Process.Start(info)
            p.StandardInput.Write(sql)
            p.StandardInput.Close()
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub ExitClosesTheForm()
        Dim f As New test.Form1
        f.Show()
        CType(f.Controls("cmdExit"), Button).PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
