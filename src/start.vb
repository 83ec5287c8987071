Public Class start

    Private Sub start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        subname = InputBox("Please enter your name")
        Dim m As main = New main(0)
        m.Show()
        ' Hidden, not closed, so this form stays open behind main. The hide waits until Load is
        ' over, as Show makes the form visible again after Load.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
    End Sub

    Private Sub start_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim frm = DirectCast(sender, Control)
        ' Square sizes are left unchanged.
        If frm.Size.Height <> frm.Size.Width Then
            frm.Size = New Size(1024, 768)
        End If
    End Sub
End Class
