Imports System.IO
Imports Xunit

' Each test runs Form1 in a fresh temporary working folder holding testing.mdb made from src/testing.sql.
Public Class Form1Tests
    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, so no two tests share a
    ''' testing.mdb.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Form1 must start after this, because the connection finds its Data Source by file name
        ' alone in the working folder.
        Directory.SetCurrentDirectory(folder)
        ' testing.sql is read from the test assembly's folder, not the working folder.
        Sqlite(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "testing.sql")))
    End Sub

    ''' <summary>
    ''' Pipes the SQL into the sqlite3 tool on testing.mdb and returns its output, which by default
    ''' joins columns with | and ends each row with a line feed, the form the tests expect.
    ''' </summary>
    Private Shared Function Sqlite(sql As String) As String
        Dim info As New ProcessStartInfo("sqlite3", "testing.mdb") With {
            .RedirectStandardInput = True, .RedirectStandardOutput = True, .UseShellExecute = False}
        Using p = Process.Start(info)
            p.StandardInput.Write(sql)
            ' Closing input lets sqlite3 finish and exit, so ReadToEnd can return.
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

    <Fact>
    Public Sub SaveStoresEachStudentAndBlanksTheForm()
        Dim f As New test.Form1
        f.Show()
        Save(f, "S1", "Ann Lee")
        ' Joining both boxes checks in one assert that both are empty.
        Assert.Equal("", f.Controls("txtId").Text & f.Controls("txtName").Text)
        Save(f, "S2", "Bob")
        Assert.Equal("", f.Controls("txtId").Text & f.Controls("txtName").Text)
        Assert.Equal("S1|Ann Lee" & vbLf & "S2|Bob" & vbLf, Sqlite("SELECT * FROM stud ORDER BY studentid;"))
        f.Close()
    End Sub

    <Fact>
    Public Sub RepeatedIdIsRefusedAndTheCorrectedStudentIsSaved()
        Dim f As New test.Form1
        f.Show()
        Save(f, "S1", "Ann Lee")
        Assert.ThrowsAny(Of Exception)(Sub() Save(f, "S1", "Bob"))
        ' The refused save keeps both boxes as typed, so the id can be corrected and saved again.
        Assert.Equal("S1Bob", f.Controls("txtId").Text & f.Controls("txtName").Text)
        Save(f, "S2", "Bob")
        Assert.Equal("S1|Ann Lee" & vbLf & "S2|Bob" & vbLf, Sqlite("SELECT * FROM stud ORDER BY studentid;"))
        f.Close()
    End Sub

    ' Types a student as a user would; ValidateChildren stands for the move of focus that pushes a bound box's text.
    Private Shared Sub Save(f As Form, id As String, name As String)
        f.Controls("txtId").Text = id
        f.Controls("txtName").Text = name
        f.ValidateChildren()
        CType(f.Controls("cmdSave"), Button).PerformClick()
    End Sub
End Class
