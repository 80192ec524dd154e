''' <summary>Runs the form's message loop in the tests, as Application.Run would.</summary>
Friend Module Ui

    Friend Const Home As String = "http://www.webnav-home.example/"

    ''' <summary>Pumps messages until the condition holds, for at most ten seconds.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Shows Form1 as the application framework creates it and waits for the start page.</summary>
    Friend Function OpenWindow() As Form1
        Dim form As Form1 = Global.Belledex.My.MyProject.Forms.Form1
        form.Show()
        Assert.IsTrue(WaitFor(Function() form.cbxUrl.Text = Home & "webnav2home.html"), "the start page did not load")
        Return form
    End Function

    Friend Function Browser(ByVal form As Form1) As WebBrowser
        Return CType(form.TabControl1.SelectedTab.Controls(0), WebBrowser)
    End Function

End Module
