' Exercises the browser's main window through its My.Forms default instance against pages from a
' WebServer: each test prepares MySettings, starts the window with StartMainWindow, acts through
' menu items, Windows messages or reflection, and checks settings and controls. The helpers share
' one layout of a tab page, with its WebBrowser at Controls(0) and its bar, holding the address
' box and tool strips, at Controls(1). StartMainWindow closes any earlier window first and
' CloseMainWindow switches off the save prompts before closing, so tests can follow one another
' without questions or state left by the last one.
Imports In2Net_3._6.My

''' <summary>
''' The jobs of the main window (Form1): start, bookmarks, tabs, close, pop-up notice and font,
''' through its default instance as the program shows it, with pages served on 127.0.0.1.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Start_OpensStartPage_ShowsSavedBookmarks_RestoresBounds()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/start.html", "<html><body>start</body></html>")
                       ' The window is closed before the settings change, since a new one reads
                       ' bookmarks, bounds and state when it starts.
                       CloseMainWindow()
                       Dim s = MySettings.Default
                       s.Bookmarks_Menu.Clear()
                       s.Bookmarks_Menu.Add("http://saved.example/")
                       s.Bookmarks_AutoLoad = True
                       s.location = New Point(60, 50)
                       s.size = New Size(1100, 680)
                       s.state = FormWindowState.Normal
                       Dim main = StartMainWindow(page)
                       ' With AutoLoad on, a saved bookmark shows both in the bookmarks drop-down
                       ' and on the bar strip ts, and the saved location and size come back as the
                       ' bounds 60, 50, 1100 by 680.
                       Assert.Contains("http://saved.example/", Texts(main.tsBtnBookmarks.DropDownItems))
                       Assert.Contains("http://saved.example/", Texts(main.ts.Items))
                       Assert.Equal(New Rectangle(60, 50, 1100, 680), main.Bounds)

                       s.Bookmarks_AutoLoad = False
                       main = StartMainWindow(page)
                       Assert.DoesNotContain("http://saved.example/", Texts(main.ts.Items))
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Bookmarks_AddedFromMenusAndTyped_ClickOpensInActiveTab()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/p", "<html><body>p</body></html>")
                       Dim s = MySettings.Default
                       s.Bookmarks_Menu.Clear()
                       Dim main = StartMainWindow(page)
                       ' Item counts taken before any add: a new bookmark lands at these indexes,
                       ' so ts.Items(bar) is the first bar bookmark.
                       Dim bar = main.ts.Items.Count, menu = main.tsBtnBookmarks.DropDownItems.Count

                       main.tsMnuAddBookmarks.PerformClick()
                       Assert.Equal({page}, s.Bookmarks_Menu.Cast(Of String)())
                       Assert.Equal(page, main.tsBtnBookmarks.DropDownItems(menu).Text)
                       Assert.Equal(page, main.ts.Items(bar).Text)
                       main.NewTabToolStripMenuItem.PerformClick()
                       ' A new tab moves away from the page, so the click below can only succeed
                       ' by loading the bookmark into the active tab.
                       Assert.NotEqual(page, Address(main))
                       ClickItem(main.ts.Items(bar))
                       Assert.True(UI.WaitFor(Function() Address(main) = page), "a click on the bookmark opens it in the active tab")

                       main.AddToBookmarksToolStripMenuItem.PerformClick()
                       ' After the first add the bar and the menu each hold one new item;
                       ' AddToBookmarks adds a second to the bar only, and AddToSmartBookmarks
                       ' then a second to the menu only.
                       Assert.Equal({bar + 2, menu + 1}, {main.ts.Items.Count, main.tsBtnBookmarks.DropDownItems.Count})
                       main.AddToSmartBookmarksToolStripMenuItem.PerformClick()
                       Assert.Equal({bar + 2, menu + 2}, {main.ts.Items.Count, main.tsBtnBookmarks.DropDownItems.Count})
                       AnswerInputBox("http://typed.example/")
                       main.tsMnuManualAdd.PerformClick()
                       Assert.Equal("http://typed.example/", main.ts.Items(bar + 2).Text)
                       Assert.Equal("http://typed.example/", main.tsBtnBookmarks.DropDownItems(menu + 2).Text)
                       Assert.Equal({page, page, page, "http://typed.example/"}, s.Bookmarks_Menu.Cast(Of String)())
                       AnswerInputBox("")
                       main.tsMnuManualAdd.PerformClick()
                       ' An empty answer adds nothing: four entries stay, and the strips stay at
                       ' three new items each.
                       Assert.Equal(4, s.Bookmarks_Menu.Count)
                       Assert.Equal({bar + 3, menu + 3}, {main.ts.Items.Count, main.tsBtnBookmarks.DropDownItems.Count})
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Tabs_NewDuplicateCloseCloseAllAndPrivate()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/p", "<html><body>p</body></html>")
                       MySettings.Default.History.Clear()
                       MySettings.Default.History.Add("http://visited.example/")
                       Dim main = StartMainWindow(page)
                       ' Each tab's address box lists the history, an address an item.
                       Dim listsHistory = Sub()
                                              Dim items = Combo(main).Items.Cast(Of Object)().ToList()
                                              Assert.Contains("http://visited.example/", items)
                                              Assert.All(items, Sub(i) Assert.IsType(Of String)(i))
                                          End Sub
                       listsHistory()
                       main.DuplicateToolStripMenuItem.PerformClick()
                       listsHistory()
                       ' QRibbon1 holds one control per tab page, so its count tracks the tabs;
                       ' tabCount is checked alongside it.
                       Assert.Equal(2, main.QRibbon1.Controls.Count)
                       Assert.True(UI.WaitFor(Function() Address(main) = page), "the duplicate opens the same address")
                       main.NewTabToolStripMenuItem.PerformClick()
                       listsHistory()
                       Assert.Equal(3, main.QRibbon1.Controls.Count)
                       Assert.Equal(3, main.tabCount)
                       Dim newTab = main.QRibbon1.ActiveTabPage
                       main.CloseTabToolStripMenuItem.PerformClick()
                       Assert.Equal(2, main.QRibbon1.Controls.Count)
                       Assert.False(main.QRibbon1.Controls.Contains(newTab))
                       TabItem(main, "AddTabToolStripMenuItem").PerformClick()
                       listsHistory()
                       Assert.Equal(3, main.QRibbon1.Controls.Count)

                       UI.Answer(DialogResult.Yes)
                       main.CloseAllTabToolStripMenuItem.PerformClick()
                       Assert.Equal(1, main.QRibbon1.Controls.Count)
                       Assert.Equal(1, main.tabCount)
                       listsHistory()
                       Assert.True(UI.WaitFor(Function() Address(main) = "http://www.google.com/"), "close all leaves one Google tab")

                       main.NewIn2PrivateTabToolStripMenuItem.PerformClick()
                       Assert.True(main.in2private)
                       Assert.Equal("Stop In2Private Browsing", TabItem(main, "StartIn2PrivateBrowsingToolStripMenuItem1").Text)
                       ' With autosave on, closing in private mode leaves load at the start page.
                       MySettings.Default.autosave = True
                       main.Close()
                       Assert.True(main.IsDisposed)
                       Assert.Equal(page, MySettings.Default.load)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_SavesBoundsState_AndAutosaveStoresActiveAddress()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/p", "<html><body>p</body></html>")
                       Dim other = web.Add("/other", "<html><body>other</body></html>")
                       Dim s = MySettings.Default
                       Dim main = StartMainWindow(page)
                       ' Bounds are set after the start so the values written on close, 90, 80,
                       ' 900 by 640, can only come from the window.
                       main.Bounds = New Rectangle(90, 80, 900, 640)
                       Go(main, other)
                       s.autosave = True
                       main.Close()
                       Assert.Equal(other, s.load)
                       Assert.Equal(New Point(90, 80), s.location)
                       Assert.Equal(New Size(900, 640), s.size)
                       Assert.Equal(FormWindowState.Normal, s.state)

                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Close_TabSaveAsks_YesStores_NoDoesnt_CancelKeepsOpen()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/p", "<html><body>p</body></html>")
                       Dim other = web.Add("/other", "<html><body>other</body></html>")
                       Dim s = MySettings.Default
                       Dim main = StartMainWindow(page)
                       Go(main, other)
                       ' Tab save is turned on after the start, which clears it; the answer to the
                       ' closing question is set up before each Close.
                       s.tabsave = True
                       AnswerForm13("KryptonButton4")
                       ' Cancel vetoes the close; No closes and leaves load at the first page
                       ' rather than the second.
                       main.Close()
                       Assert.True(main.Visible, "Cancel keeps the window open")
                       AnswerForm13("KryptonButton2")
                       main.Close()
                       Assert.True(main.IsDisposed, "No closes the window")
                       Assert.Equal(page, s.load)

                       main = StartMainWindow(page)
                       Go(main, other)
                       s.tabsave = True
                       AnswerForm13("KryptonButton1")
                       main.Close()
                       Assert.True(main.IsDisposed, "Yes closes the window")
                       Assert.Equal(other, s.load)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PopUps_BlockedWithTheNotice_AllowThisSiteStoresDomain_ThenOpen()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = StartMainWindow(web.Add("/p", "<html><body>p</body></html>"))
                       MySettings.Default.PopUp.Clear()
                       Assert.True(PopUpCancelled(main))
                       Assert.True(main.MenuStrip1.Visible)
                       main.AlwaisAllowPuPupsForThisSiteToolStripMenuItem.PerformClick()
                       Assert.Equal({"127.0.0.1"}, MySettings.Default.PopUp.Cast(Of String)())
                       Assert.False(main.MenuStrip1.Visible)
                       Assert.False(PopUpCancelled(main))
                       Assert.False(main.MenuStrip1.Visible)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    ''' <summary>Raises NewWindow on the active tab's browser, as the engine does for a pop-up; True when it was cancelled.</summary>
    Private Shared Function PopUpCancelled(main As Form1) As Boolean
        Dim e As New System.ComponentModel.CancelEventArgs()
        ' OnNewWindow is protected, so reflection invokes it on the active tab's WebBrowser, which
        ' raises NewWindow to the window's handlers with this CancelEventArgs; their choice comes
        ' back in e.Cancel.
        GetType(WebBrowser).GetMethod("OnNewWindow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.QRibbon1.ActiveTabPage.Controls(0), {e})
        Return e.Cancel
    End Function

    <Fact>
    Public Sub DefaultSize_TheTabFitsTheWindow()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim s = MySettings.Default
                       ' Resets size to the default the settings declare: that default is a
                       ' string, turned into a Size by the type converter with invariant culture.
                       s.size = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Size)).ConvertFromInvariantString(CStr(s.Properties("size").DefaultValue)), Size)
                       Dim main = StartMainWindow(web.Add("/p", "<html><body>p</body></html>"))
                       Dim bar = main.QRibbon1.ActiveTabPage.Controls(1)
                       Assert.True(bar.Right <= main.QRibbon1.ActiveTabPage.ClientSize.Width, "the tab's bar is cut off")
                       ' A strip may reach past the bar (the menu strip is designed so): its buttons must be where a click lands.
                       For Each c As Control In bar.Controls
                           ' For a tool strip the reach is the middle of its farthest item, where
                           ' a click lands: an item at Left 700 and 40 wide gives 720, so a strip
                           ' at Left 100 needs a bar at least 820 wide. Other controls must fit
                           ' with their whole width.
                           Dim reach = If(TypeOf c Is ToolStrip, CType(c, ToolStrip).Items.Cast(Of ToolStripItem)().Max(Function(i) i.Bounds.Left + i.Width \ 2), c.Width)
                           Assert.True(c.Left + reach <= bar.ClientSize.Width, c.Name & " lies outside the window")
                       Next
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub FontDialogApply_SavesFont()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = StartMainWindow(web.Add("/p", "<html><body>p</body></html>"))
                       main.FontDialog1.Font = New Font(FontFamily.GenericSansSerif, 14)
                       ' The dialog's Apply is clicked and the dialog then cancelled, so the font
                       ' can only be saved by the Apply handler, not by an OK result.
                       UI.OnDialog(Sub(dialog)
                                       dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Apply").PerformClick()
                                       dialog.DialogResult = DialogResult.Cancel
                                   End Sub)
                       main.FontDialog1.ShowDialog()
                       Assert.Equal(14.0F, MySettings.Default.Font.Size)
                       Assert.Equal(14.0F, main.Font.Size)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    ' ---- the main window as the program shows it ----

    ''' <summary>Shows a new Form1 (closing an open one) whose first tab opens startPage.</summary>
    Friend Shared Function StartMainWindow(startPage As String) As Form1
        CloseMainWindow()
        ' Written before Show so the new window reads them at start: the listed flags off, bkbar
        ' on, and load as the address the first tab opens.
        Dim s = MySettings.Default
        s.form5 = False : s.shwname = False : s.user1enable = False
        s.tabsave = False : s.autosave = False : s.bkbar = True
        s.load = startPage
        Dim main = MyProject.Forms.Form1
        main.Show()
        ' Timer1 has no handler and is in no container: it would tick every 1 ms after the window is gone.
        main.Timer1.Stop()
        ' Both the browser address and the box text must equal startPage; the failure message
        ' reports what each held.
        Assert.True(UI.WaitFor(Function() Address(main) = startPage AndAlso Combo(main).Text = startPage), "the first tab opens the start page, not " & Address(main) & " / " & Combo(main).Text)
        Return main
    End Function

    ''' <summary>Closes the open Form1 without questions (no tab save, no veto).</summary>
    Friend Shared Sub CloseMainWindow()
        ' Tab save and autosave off so Close neither asks nor overwrites load.
        MySettings.Default.tabsave = False
        MySettings.Default.autosave = False
        MyProject.Forms.frmBrowser.RadioButton1.Checked = False
        ' The backing field is read instead of Form1, whose getter would create a window just to
        ' close it.
        Dim main = MyProject.Forms.m_Form1
        If main IsNot Nothing AndAlso Not main.IsDisposed Then
            main.newWindow = False
            main.Close()
        End If
        MyProject.Forms.Form1 = Nothing
        ' ToList copies the open Form25 windows first, since closing them changes
        ' Application.OpenForms while it is walked.
        For Each f In Application.OpenForms.OfType(Of Form25)().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>The address of the active tab's browser.</summary>
    Friend Shared Function Address(main As Form1) As String
        Dim wb = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser)
        ' An empty string while no page is set, so comparisons with an address are False rather
        ' than failing on Nothing.
        Return If(wb.Url Is Nothing, "", wb.Url.AbsoluteUri)
    End Function

    ''' <summary>The address box of the active tab.</summary>
    Friend Shared Function Combo(main As Form1) As ComboBox
        Return CType(main.QRibbon1.ActiveTabPage.Controls(1).Controls("ComboBox1"), ComboBox)
    End Function

    ''' <summary>A control of the active tab's bar (Panel1).</summary>
    Friend Shared Function TabControl(main As Form1, name As String) As Control
        Return main.QRibbon1.ActiveTabPage.Controls(1).Controls(name)
    End Function

    ''' <summary>A menu item of the active tab: its menu button, search and context menus.</summary>
    Friend Shared Function TabItem(main As Form1, name As String) As ToolStripItem
        Dim page = main.QRibbon1.ActiveTabPage
        ' Searches the item lists of the bar's tool strips and the context menus of the bar's
        ' controls and of the browser, Controls(0).
        Dim menus = page.Controls(1).Controls.OfType(Of ToolStrip)().Select(Function(t) t.Items).ToList()
        menus.AddRange(page.Controls(1).Controls.Cast(Of Control)().Concat({page.Controls(0)}).
                       Where(Function(c) c.ContextMenuStrip IsNot Nothing).Select(Function(c) c.ContextMenuStrip.Items))
        ' Breadth-first walk: each item is checked by Name, and drop-down items add their children
        ' to the queue, so the first match at the shallowest level wins; no match throws
        ' ArgumentException.
        Dim pending As New Queue(Of ToolStripItem)(menus.SelectMany(Function(items) items.Cast(Of ToolStripItem)()))
        While pending.Count > 0
            Dim item = pending.Dequeue()
            If item.Name = name Then Return item
            If TypeOf item Is ToolStripDropDownItem Then
                For Each child As ToolStripItem In CType(item, ToolStripDropDownItem).DropDownItems
                    pending.Enqueue(child)
                Next
            End If
        End While
        Throw New ArgumentException("no menu item " & name)
    End Function

    ''' <summary>Types an address into the active tab's address box and presses Enter; waits for the page.</summary>
    Friend Shared Sub Go(main As Form1, url As String)
        ' The box's own Enter handling is used rather than calling navigation, and the wait needs
        ' both the browser and the box to show url.
        Combo(main).Text = url
        PressEnter(Combo(main))
        Assert.True(UI.WaitFor(Function() Address(main) = url AndAlso Combo(main).Text = url), "opens " & url)
    End Sub

    ''' <summary>The key press Enter as the keyboard delivers it to the focused control.</summary>
    Friend Shared Sub PressEnter(control As Control)
        ' Focus comes first so the control is the one that would receive keys; then &H100,
        ' WM_KEYDOWN, with Keys.Enter as wParam goes straight to the control's window procedure
        ' through WindowTarget, so its key handlers run as for a real key.
        control.Focus()
        control.WindowTarget.OnMessage(Message.Create(control.Handle, &H100, New IntPtr(CInt(Keys.Enter)), IntPtr.Zero))
    End Sub

    ''' <summary>A left click in the middle of control (or of a rectangle of it) as the mouse delivers it.</summary>
    Friend Shared Sub Click(control As Control, Optional area As Rectangle = Nothing)
        If area.IsEmpty Then area = control.ClientRectangle
        ' lParam packs y in the high word and x in the low word of the middle point: for area 10,
        ' 20, 100 by 40 it is 40 << 16 Or 60, which is 2621500.
        Dim at = New IntPtr((area.Y + area.Height \ 2) << 16 Or (area.X + area.Width \ 2))
        ' WM_MOUSEMOVE, WM_LBUTTONDOWN and WM_LBUTTONUP in the order of a real click; wParam 1
        ' marks the left button as held on the press.
        control.WindowTarget.OnMessage(Message.Create(control.Handle, &H200, IntPtr.Zero, at))
        control.WindowTarget.OnMessage(Message.Create(control.Handle, &H201, New IntPtr(1), at))
        control.WindowTarget.OnMessage(Message.Create(control.Handle, &H202, IntPtr.Zero, at))
    End Sub

    Private Shared Sub ClickItem(item As ToolStripItem)
        ' Only an item on the main strip has Bounds inside its Owner's client area, so an
        ' overflowed item fails here instead of getting a click at the wrong spot.
        Assert.Equal(ToolStripItemPlacement.Main, item.Placement)
        Click(item.Owner, item.Bounds)
    End Sub

    ''' <summary>Answers the next InputBox with text and OK.</summary>
    Friend Shared Sub AnswerInputBox(text As String)
        UI.OnDialog(Sub(dialog)
                        ' The dialog lambda fills the InputBox's one text box and clicks its OK
                        ' button; an empty text is sent the same way.
                        dialog.Controls.OfType(Of TextBox)().Single().Text = text
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
    End Sub

    Private Shared Sub AnswerForm13(button As String)
        ' Form13's buttons are picked by control name: KryptonButton1 answers Yes, KryptonButton2
        ' No and KryptonButton4 Cancel, as the close tests show.
        UI.OnDialog(Sub(dialog) CType(dialog.Controls(button), Button).PerformClick())
    End Sub

    Private Shared Function Texts(items As ToolStripItemCollection) As IEnumerable(Of String)
        Return items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
    End Function
End Class
