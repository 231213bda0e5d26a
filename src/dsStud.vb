' The typed DataSet that Form1 binds to: the table stud with the string columns studentid and studentname.
Public Class dsStud
    Inherits DataSet

    Public Sub New()
        Tables.Add("stud").Columns.Add("studentid")
        Tables("stud").Columns.Add("studentname")
    End Sub
End Class
