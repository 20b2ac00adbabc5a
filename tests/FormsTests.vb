''' <summary>
''' The other screens, opened in-process.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub PopupMessageCountsDownAndClosesItself()
        Dim texts As New List(Of String)
        Using popup As New RenteVan.PopupMessage("Saving", 1.5, True)
            AddHandler popup.lblMessage.TextChanged, Sub() texts.Add(popup.lblMessage.Text)
            Dim watch As Stopwatch = Stopwatch.StartNew()
            popup.ShowDialog()
            Assert.InRange(watch.Elapsed.TotalSeconds, 1.4, 20)
            Assert.False(popup.Cancelled)
        End Using
        Assert.Contains("Saving 2", texts)
        Assert.Contains("Saving 1", texts)
    End Sub

    <Fact>
    Public Sub PopupMessageReportsCancelledWhenCancelIsClicked()
        Using popup As New RenteVan.PopupMessage("Waiting", 60, False)
            AddHandler popup.Shown, Sub() popup.btnCancel.PerformClick()
            Dim watch As Stopwatch = Stopwatch.StartNew()
            popup.ShowDialog()
            Assert.InRange(watch.Elapsed.TotalSeconds, 0, 20)
            Assert.True(popup.Cancelled)
            Assert.Equal("Waiting", popup.lblMessage.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsOpensWithTheDesignersOptions()
        Using dialog As New RenteVan.settings()
            dialog.Show()
            Assert.True(dialog.rand_order_toggle.Checked)
            Assert.True(dialog.auto_sf_rate.Checked)
            Assert.True(dialog.preview_rad.Checked)
            Assert.False(dialog.cut_bi.Checked)
            Assert.Equal(3, dialog.om_port.Items.Count)
            Assert.NotNull(dialog.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub SplashScreenFillsItsLabelsWhenItLoads()
        Using splash As New RenteVan.SplashScreen1()
            splash.Show()
            Dim info As New ApplicationServices.AssemblyInfo(GetType(RenteVan.SplashScreen1).Assembly)
            Assert.NotEqual("Product Name", splash.ProductName.Text)
            Assert.DoesNotContain("{0}", splash.Version.Text)
            Assert.Equal(info.Copyright, splash.Copyright.Text)
        End Using
    End Sub
End Class
