' Runs a tabbed web browser in which each tab page the handlers create gets one WebBrowser docked
' to fill it, and the navigation, print and favourite handlers act on SelectedTab.Controls(0).
' Every new tab is made by the same steps: append a page, select it by the index held in tabCount,
' add a new browser, attach the shared Loading and Done handlers, count the page and navigate. The
' shared handlers feed the progress bar, the tab captions and the address box from whichever
' browser raised the event. Favourites are kept in two places at once, the settings collection
' My.Settings.favList and the favList list control. The exit handlers save the settings before
' ending the process.
Option Strict Off

<Serializable()> Public Class Form1
    Dim tabCount As Integer = 0

  

    ''' <summary>
    ''' Progress handler attached to every browser. With Minimum 0, CurrentProgress 4000 of
    ''' MaximumProgress 10000 sets Value to 4000, and CurrentProgress 12000 is held at 10000.
    ''' </summary>
    Private Sub Loading(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ' Maximum is set before Value so the new Value is kept within the current range. A finished
        ' load may report -1, or more than the maximum.
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(e.CurrentProgress, ProgressBar1.Maximum))
    End Sub

    ''' <summary>
    ''' Shared by all browsers. It writes the title of the browser that raised the event to that
    ''' browser's tab, and its URL to the address box only when that tab is the selected one.
    ''' </summary>
    Private Sub Done(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' The browser's Parent is the TabPage it was added to, so this renames that tab's header
        ' to the document title.
        CType(sender, WebBrowser).Parent.Text = CType(sender, WebBrowser).DocumentTitle
        If sender Is TabControl1.SelectedTab.Controls(0) Then cbxUrl.Text = CType(sender, WebBrowser).Url.ToString
    End Sub
   
    ''' <summary>
    ''' Opens the first tab when the form loads. The TabControl starts with no pages, so this call
    ''' leaves tabCount at 1.
    ''' </summary>
    Private Sub Loading(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WebBrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        WebBrowser2.Name = ("WebBrowser2")
        WebBrowser2.Dock = DockStyle.Fill
        ' As the page's only control, the browser sits at index 0, which is the control each
        ' navigation handler casts from SelectedTab.Controls(0).
        TabControl1.SelectedTab.Controls.Add(WebBrowser2)
        ' Two methods are named Loading, and AddressOf picks the one taking
        ' WebBrowserProgressChangedEventArgs because only its parameters fit the ProgressChanged
        ' delegate.
        AddHandler WebBrowser2.ProgressChanged, AddressOf Loading
        AddHandler WebBrowser2.DocumentCompleted, AddressOf Done
        ' This keeps tabCount equal to the page count, here 1, so the next add selects index 1.
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/webnav2home.html")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Navigate acts on the selected tab's browser only; the other tabs keep their pages.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(cbxUrl.Text)
        ' Items.Add does not check for an existing entry, so navigating to the same text twice
        ' lists it twice.
        cbxUrl.Items.Add(cbxUrl.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GoBack returns False and leaves the page as it is when the browser has no earlier
        ' history entry; GoForward behaves the same way.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()
    End Sub

    

    

    ''' <summary>
    ''' Same clamping as the progress overload of Loading: with Minimum 0 and Maximum 10000, a
    ''' CurrentProgress of -1 gives 0.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs)
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(e.CurrentProgress, ProgressBar1.Maximum))

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Save()
        End
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Stop()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()


    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)


        
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the favourites saved at the last exit, in their saved order.
        For Each fav As String In My.Settings.favList
            ' This favList is the form's list control, filled from the settings collection of the
            ' same name, and the add and delete handlers change both by the same string.
            favList.Items.Add(fav)
        Next
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
        Dim WebBrowser2 As New WebBrowser
        ' With Option Strict Off the 1 becomes the string key "1", so this calls Add(key, text)
        ' and appends a page captioned Page2 rather than inserting at index 1.
        TabControl1.TabPages.Add(1, "Page" & 2)
        TabControl1.SelectTab(0)
        WebBrowser2.Name = ("wb")
        WebBrowser2.Dock = DockStyle.Fill
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click

    End Sub

    Private Sub WebBrowser2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub




    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Before the increment, tabCount is the index of the page just added. For example, with 2
        ' pages before the add, the new page is at index 2 and tabCount is 2.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        ' SelectTab has to run before this line because the browser joins whichever page is
        ' selected. Without it, the browser would become the previous page's second control, and
        ' the buttons would keep using that page's first browser.
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        ' SelectedTab.Controls(0) here is the browser just added, so the new tab opens on this
        ' page while the other tabs stay where they were.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.weather.com")

    End Sub

    Private Sub AddTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTabToolStripMenuItem.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same add, select, attach and count steps as Button4_Click; only the starting page
        ' differs.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/webnav2tabs.html")

    End Sub

    Private Sub DeleteTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTabToolStripMenuItem.Click
        ' The last remaining page is never removed, so the other handlers always have a
        ' SelectedTab with a browser to cast.
        If TabControl1.TabPages.Count <> 1 Then
            Dim RemovedPage As TabPage = TabControl1.SelectedTab
            TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex)
            ' Disposing the page disposes its browser as well.
            RemovedPage.Dispose()
            ' Selection goes to the last page, not to a neighbour. With 3 pages, removing index 0
            ' leaves Count 2, and index 1 is selected.
            TabControl1.SelectTab(TabControl1.TabPages.Count - 1)
            ' Keeps tabCount equal to TabPages.Count after a removal.
            tabCount = tabCount - 1
        End If

      
      

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' tabCount is read before it is incremented, so it equals the index of the page appended
        ' just above.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/webnav2tabs.html")

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Same removal as DeleteTabToolStripMenuItem_Click, including keeping at least one page.
        If TabControl1.TabPages.Count <> 1 Then
            Dim RemovedPage As TabPage = TabControl1.SelectedTab
            TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex)
            RemovedPage.Dispose()
            TabControl1.SelectTab(TabControl1.TabPages.Count - 1)
            tabCount = tabCount - 1
        End If

    End Sub

    Private Sub Label1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The URL is read before the new tab is added. After SelectTab, Controls(0) would be the
        ' new blank browser instead of the page being saved.
        My.Settings.favList.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)
        favList.Items.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)

        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Opens a separate tab for the fixed page, so the saved page stays open in its own tab.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/bookmarksaved.html")
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub


   
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps as Button4_Click; tabCount must still equal the page count here or
        ' SelectTab picks the wrong page.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/webnav2email.html")
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' Stores the current page's URL in both the settings collection and the list, without
        ' opening a tab; it reaches disk only when an exit handler calls Save.
        My.Settings.favList.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)
        favList.Items.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)


    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Each Remove takes out only the first matching copy, and a URL that is in neither list
        ' leaves both unchanged, so a URL added twice needs two deletions.
        My.Settings.favList.Remove(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)
        favList.Items.Remove(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.ToString)


    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintDialog()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintPreviewDialog()
    End Sub

    ''' <summary>
    ''' End stops the process at once. FormClosing and FormClosed are not raised, and settings are
    ''' not saved on exit, so they are saved first.
    ''' </summary>
    Private Sub ExitWebNavToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitWebNavToolStripMenuItem.Click
        My.Settings.Save()
        End

    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

    End Sub

    Private Sub BelledexHomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BelledexHomeToolStripMenuItem.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps again; a change to how tabs are built has to be made in each copy of
        ' this sequence.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/index.html")
    End Sub

    Private Sub BelledexMusicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BelledexMusicToolStripMenuItem.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps, with tabCount as the index of the page appended on the line above.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/music.html")
    End Sub

    Private Sub MyBelledexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBelledexToolStripMenuItem.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps, differing from the others only in the page navigated to.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/mypage.html")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()


    End Sub

    Private Sub HowToToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToToolStripMenuItem.Click

        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps; the selected tab after this handler is the new one.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/bookmarks.html")

    End Sub

    Private Sub cbxUrl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbxUrl.KeyDown
        ' Enter navigates the selected tab's browser; unlike Button3_Click, the typed text is not
        ' added to the dropdown items.
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter key from also being handled by the combo box
            ' itself.
            e.SuppressKeyPress = True
            CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(cbxUrl.Text)
        End If
    End Sub

    Private Sub GeneralQuestionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneralQuestionsToolStripMenuItem.Click
        Dim Webbrowser2 As New WebBrowser
        TabControl1.TabPages.Add("New Page")
        ' Same new-tab steps, with tabCount raised afterwards so the next new tab selects the
        ' index after this one.
        TabControl1.SelectTab(tabCount)

        Webbrowser2.Name = ("Webbrowser2")
        Webbrowser2.Dock = DockStyle.Fill
        TabControl1.SelectedTab.Controls.Add(Webbrowser2)
        AddHandler Webbrowser2.ProgressChanged, AddressOf Loading
        AddHandler Webbrowser2.DocumentCompleted, AddressOf Done
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.webnav-home.example/webnav2help.html")

    End Sub
End Class
