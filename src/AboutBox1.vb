' A small about dialog: its button closes the form, and each link label hands a fixed web or mail
' address to the operating system, which opens it with the user's default browser or mail program.
Imports RMA.Rhino
Imports RMA.UI

Public NotInheritable Class AboutBox1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with a URL relies on the shell's protocol association rather than naming a
        ' browser executable.
        System.Diagnostics.Process.Start("http://vk.com/example_user")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("mailto:developer@mail.example")
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("https://github.com/example-dev/Auxpecker")
    End Sub
End Class
