Imports Xunit

Public Class frmSettingsTests
    ''' <summary>
    ''' The shared Default settings instance, the same one the form reads and writes, so values
    ''' assigned here reach the form and carry over between tests.
    ''' </summary>
    Private ReadOnly settings As SBX1.My.MySettings = SBX1.My.MySettings.Default

    <Fact>
    Public Sub Load_ShowsTheStoredSettings()
        settings.SportsBookerAddress = "http://bookings.test/"
        settings.SBUserName = "stored user"
        settings.SBPassword = "stored password"
        settings.VATRate = "12.5"
        settings.SingleScreen = False

        Using form As New SBX1.frmSettings()
            ' Showing the form raises its Load event, which is when the boxes are expected to be
            ' filled from the settings.
            form.Show()

            Assert.Equal("http://bookings.test/", form.txtSportsBookerAddress.Text)
            Assert.Equal("stored user", form.txtUserName.Text)
            Assert.Equal("stored password", form.txtPassword.Text)
            Assert.Equal("12.5", form.txtVATRate.Text)
            Assert.False(form.chkSingleScreen.Checked)
            ' With SingleScreen set False, the test expects GroupBox2 to be hidden after loading.
            Assert.False(form.GroupBox2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesTheBoxesIntoMySettingsAndCloses()
        ' No Using block here, because the test checks that clicking Save disposes the form.
        Dim form As New SBX1.frmSettings()
        form.Show()
        form.txtPassword.Text = "new password"
        form.txtVATRate.Text = "17.5"
        ' Inverts the current value so the later assertion proves Save wrote it, whatever an
        ' earlier test left behind.
        form.chkSingleScreen.Checked = Not settings.SingleScreen
        Dim singleScreen As Boolean = form.chkSingleScreen.Checked

        form.btnSave.PerformClick()

        Assert.Equal("new password", settings.SBPassword)
        Assert.Equal("17.5", settings.VATRate)
        Assert.Equal(singleScreen, settings.SingleScreen)
        Assert.True(form.IsDisposed)
    End Sub
End Class
