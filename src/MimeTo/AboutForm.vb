' Dialog that closes with an OK or Cancel result, shows the running application's version once
' loaded, and opens the product web page from a link.
Namespace MimeTo
Public Class AboutForm

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends to the label's existing text, so its designer text acts as the prefix before the
        ' version number.
        Label2.Text = Label2.Text & Application.ProductVersion
    End Sub

    Private Sub WebSiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebSiteLink.LinkClicked
        Try
            ' Opening the address as a document can raise Win32Exception, which the handler
            ' catches before retrying.
            System.Diagnostics.Process.Start("http://www.transceiver-tools.example")
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono no longer hands an address to the desktop; xdg-open does.
            System.Diagnostics.Process.Start("xdg-open", "http://www.transceiver-tools.example")
        End Try
    End Sub
End Class
End Namespace
