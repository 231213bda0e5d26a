Imports System.Data.OleDb
Public Class Form1

    Dim bmStud As BindingManagerBase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shared by every control bound to DsStud1 through "stud".
        bmStud = BindingContext.Item(DsStud1, "stud")
        bmStud.AddNew()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Commit pending edits to the current row before a blank row is added and made current.
        bmStud.EndCurrentEdit()
        daStud.Update(DsStud1)
        bmStud.AddNew()
    End Sub
End Class
