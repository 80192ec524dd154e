''' <summary>The browsing jobs of Form1, each through its own button or menu item.</summary>
<TestFixture()> Public Class BrowsingTests

    ''' <summary>
    ''' The window under test: Open replaces it before each test, and
    ''' FavouritesSavedAsTheProgramSavesThemShowAtTheNextStart points it at a second window, so
    ''' TearDown closes whichever window is open last.
    ''' </summary>
    Private form As Form1

    <SetUp()> Public Sub Open()
        ' Clearing the saved favourites before the window opens keeps favourites saved by an
        ' earlier test out of favList, since StarAddsTheFavouriteAndFavoritesDeleteRemovesIt
        ' expects exactly one entry.
        Global.Belledex.My.Settings.favList.Clear()
        form = OpenWindow()
    End Sub

    <TearDown()> Public Sub Close()
        form.Close()
    End Sub

    ''' <summary>
    ''' Types the address, presses Button3 (Go), then pumps messages until the selected tab's
    ''' caption matches the page title; the failure message names the page that did not arrive.
    ''' </summary>
    Private Sub Visit(ByVal page As String, ByVal title As String)
        form.cbxUrl.Text = Home & page
        form.Button3.PerformClick()
        Assert.IsTrue(WaitFor(Function() form.TabControl1.SelectedTab.Text = title), page & " did not load")
    End Sub

    <Test()> Public Sub StartPageShowsItsTitleAddressAndFullProgress()
        Assert.AreEqual("Belledex Web Navigator Home", form.TabControl1.SelectedTab.Text)
        Assert.AreEqual(Home & "webnav2home.html", form.cbxUrl.Text)
        Assert.Greater(form.ProgressBar1.Maximum, 0)
        Assert.AreEqual(form.ProgressBar1.Maximum, form.ProgressBar1.Value)

        ' A browser may report -1 when a load finishes, or more than the maximum.
        Dim progress As Reflection.MethodInfo = GetType(WebBrowser).GetMethod("OnProgressChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Calling WebBrowser's protected OnProgressChanged raises ProgressChanged as a real load
        ' would; a current value of -1 must leave the bar at 0, and 150 of 100 must leave it at
        ' 100, so the form has to clamp both ends.
        progress.Invoke(Browser(form), {New WebBrowserProgressChangedEventArgs(-1, 100)})
        Assert.AreEqual(0, form.ProgressBar1.Value)
        progress.Invoke(Browser(form), {New WebBrowserProgressChangedEventArgs(150, 100)})
        Assert.AreEqual(100, form.ProgressBar1.Value)
    End Sub

    <Test()> Public Sub GoButtonAddsTheAddressToTheHistoryAndEnterDoesNot()
        Visit("music.html", "Belledex Music")
        Assert.AreEqual(Home & "music.html", form.cbxUrl.Text)
        ' Only the address sent by Go is in the history; the start page, loaded without Go, is
        ' not.
        CollectionAssert.AreEqual({Home & "music.html"}, form.cbxUrl.Items)

        form.cbxUrl.Text = Home & "mypage.html"
        Dim keyDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' OnKeyDown on the combo box stands in for pressing Enter; it still navigates, but the
        ' history stays at its one entry.
        keyDown.Invoke(form.cbxUrl, {New KeyEventArgs(Keys.Enter)})
        Assert.IsTrue(WaitFor(Function() form.TabControl1.SelectedTab.Text = "myBelledex"))
        CollectionAssert.AreEqual({Home & "music.html"}, form.cbxUrl.Items)
    End Sub

    <Test()> Public Sub BackAndForwardWalkTheHistory()
        Visit("music.html", "Belledex Music")
        ' Button1 is Back and Button2 is Forward, checked by the address each one restores.
        form.Button1.PerformClick()
        Assert.IsTrue(WaitFor(Function() form.cbxUrl.Text = Home & "webnav2home.html"))
        form.Button2.PerformClick()
        Assert.IsTrue(WaitFor(Function() form.cbxUrl.Text = Home & "music.html"))
    End Sub

    <Test()> Public Sub RefreshCompletesThePageAgain()
        Dim completed As Integer = 0
        ' The handler is added after the start page has loaded, so only the refresh's
        ' DocumentCompleted is counted and the count must be exactly 1.
        AddHandler Browser(form).DocumentCompleted, Sub() completed += 1
        form.Button7.PerformClick()
        Assert.IsTrue(WaitFor(Function() completed = 1))
        Assert.AreEqual(Home & "webnav2home.html", form.cbxUrl.Text)
    End Sub

    <Test()> Public Sub StopRightAfterANavigationKeepsTheLoadedPage()
        form.cbxUrl.Text = Home & "music.html"
        form.Button3.PerformClick()
        form.Button6.PerformClick()
        ' A condition that never holds makes WaitFor pump messages for its full ten seconds, long
        ' enough for music.html to arrive had Stop not cancelled it.
        WaitFor(Function() False)
        Assert.AreEqual("Belledex Web Navigator Home", form.TabControl1.SelectedTab.Text)
        Assert.AreEqual(Home & "webnav2home.html", Browser(form).Url.ToString)
    End Sub

    <Test()> Public Sub PlusOpensASelectedTabAndMinusNeverRemovesTheLast()
        form.Button8.PerformClick()
        Assert.AreEqual(2, form.TabControl1.TabPages.Count)
        Assert.AreEqual(1, form.TabControl1.SelectedIndex)
        Assert.IsTrue(WaitFor(Function() form.cbxUrl.Text = Home & "webnav2tabs.html"))
        Assert.AreEqual("New Tab", form.TabControl1.SelectedTab.Text)

        ' Button9 closes the selected tab; a second click with one tab left must do nothing.
        form.Button9.PerformClick()
        Assert.AreEqual(1, form.TabControl1.TabPages.Count)
        form.Button9.PerformClick()
        Assert.AreEqual(1, form.TabControl1.TabPages.Count)
    End Sub

    <Test()> Public Sub StarAddsTheFavouriteAndFavoritesDeleteRemovesIt()
        ' Button5 (the star) stores the current address in both the list box and the settings,
        ' then opens bookmarksaved.html in a second tab, which becomes selected.
        form.Button5.PerformClick()
        CollectionAssert.AreEqual({Home & "webnav2home.html"}, form.favList.Items)
        CollectionAssert.AreEqual({Home & "webnav2home.html"}, Global.Belledex.My.Settings.favList)
        Assert.IsTrue(WaitFor(Function() form.cbxUrl.Text = Home & "bookmarksaved.html"))
        Assert.AreEqual(1, form.TabControl1.SelectedIndex)

        form.TabControl1.SelectTab(0)
        form.DeleteToolStripMenuItem.PerformClick()
        Assert.IsEmpty(form.favList.Items)
        Assert.IsEmpty(Global.Belledex.My.Settings.favList)
    End Sub

    <Test()> Public Sub FavouritesSavedAsTheProgramSavesThemShowAtTheNextStart()
        form.AddToolStripMenuItem.PerformClick()
        Visit("music.html", "Belledex Music")
        form.AddToolStripMenuItem.PerformClick()
        ' Save raises SettingsSaving, whose reassignment of favList makes Mono write the list;
        ' Reload then replaces the in-memory values with the saved ones, so the new window shows
        ' only what was written.
        Global.Belledex.My.Settings.Save()
        form.Close()
        Global.Belledex.My.Settings.Reload()
        ' The closed window is disposed, so the default instance yields a fresh Form1 that loads
        ' favourites anew.
        form = OpenWindow()
        CollectionAssert.AreEqual({Home & "webnav2home.html", Home & "music.html"}, form.favList.Items)
    End Sub

    <Test()> Public Sub WeatherButtonOpensItsPageInANewTab()
        form.Button4.PerformClick()
        Assert.AreEqual(2, form.TabControl1.TabPages.Count)
        Assert.IsTrue(WaitFor(Function() form.TabControl1.SelectedTab.Text = "Weather"))
        Assert.AreEqual("http://www.weather.com/", form.cbxUrl.Text)
    End Sub

End Class
