<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>The start job and the About box, through Form1 as the application framework creates it.</summary>
<TestFixture()> Public Class StartTests

    ''' <summary>
    ''' Shows the default instance without waiting for navigation, so the single tab still carries
    ''' its "New Page" caption.
    ''' </summary>
    <Test()> Public Sub WindowOpensWithOneTabHoldingADockedBrowser()
        Dim form As Form1 = Global.Belledex.My.MyProject.Forms.Form1
        form.Show()
        Try
            Assert.AreEqual(1, form.TabControl1.TabPages.Count)
            Assert.AreEqual("New Page", form.TabControl1.SelectedTab.Text)
            Assert.AreEqual(DockStyle.Fill, Browser(form).Dock)
        Finally
            form.Close()
        End Try
    End Sub

    <Test()> Public Sub HelpAboutShowsTheAboutBoxAndOkClosesIt()
        Dim form As Form1 = Global.Belledex.My.MyProject.Forms.Form1
        form.Show()
        Try
            form.AboutToolStripMenuItem.PerformClick()
            ' The default instance is the box the menu item opened; its OK handler calls Close,
            ' and the test expects that to dispose it.
            Dim about As AboutBox1 = Global.Belledex.My.MyProject.Forms.AboutBox1
            Assert.IsTrue(about.Visible)
            Assert.AreEqual("Belledex Web Navigator", about.LabelProductName.Text)
            about.OKButton.PerformClick()
            Assert.IsTrue(about.IsDisposed)
        Finally
            form.Close()
        End Try
    End Sub

End Class
