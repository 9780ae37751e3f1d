''' <summary>
''' Lets the user view and edit the connection, credential, VAT, display and proxy settings: Load
''' copies each stored setting into its control, and Save writes the same fields back to My.Settings
''' before closing the form.
''' </summary>
Public Class frmSettings
    ''' <summary>
    ''' Save mirrors the Load mapping field for field, so a setting added to one handler needs a
    ''' matching line in the other.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        My.Settings.SportsBookerAddress = txtSportsBookerAddress.Text
        My.Settings.SBUserName = txtUserName.Text
        My.Settings.SBPassword = txtPassword.Text
        My.Settings.VATRate = txtVATRate.Text
        My.Settings.SingleScreen = chkSingleScreen.Checked
        'Proxy
        My.Settings.ProxyServerAddress = txtProxyAddress.Text
        My.Settings.ProxyServerPort = txtProxyPort.Text
        My.Settings.ProxyServerUserName = txtProxyUsername.Text
        My.Settings.ProxyServerPassword = txtProxyPassword.Text

        Me.Close()
    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtSportsBookerAddress.Text = My.Settings.SportsBookerAddress
        txtUserName.Text = My.Settings.SBUserName
        txtPassword.Text = My.Settings.SBPassword
        txtVATRate.Text = My.Settings.VATRate
        chkSingleScreen.Checked = My.Settings.SingleScreen

        'proxy
        txtProxyAddress.Text = My.Settings.ProxyServerAddress
        txtProxyPort.Text = My.Settings.ProxyServerPort
        txtProxyUsername.Text = My.Settings.ProxyServerUserName
        txtProxyPassword.Text = My.Settings.ProxyServerPassword
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Exit closes this form, then End stops the whole application rather than just this
        ' window, and any edits not written by Save are lost.
        Me.Close()
        End
    End Sub
End Class
