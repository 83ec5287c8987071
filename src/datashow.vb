Imports System.Data.OleDb
Public Class datashow
    Private ds As New DataSet
    Private da As OleDbDataAdapter
    Private con As New OleDbConnection

    Private Sub datashow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the participant's own copy, with the answers written into it.
        con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\" & subname & ".mdb"
        ' The path comes from subname when the form loads, so subname must name the participant's
        ' copy before this form is shown.
        con.Open()
        da = New OleDbDataAdapter("Select * From payofftable", con)
        da.Fill(ds, "parameters")
        con.Close()
        ' Binds by the name given to Fill, not by the source table's name.
        DataGridView1.DataSource = ds.Tables("parameters")
    End Sub
End Class
