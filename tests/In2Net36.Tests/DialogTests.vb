' Opens each dialog of a browser tab's menus, and the ones asked at first start, through the
' command the program uses, answers it as a user would and checks the settings, files or text it
' leaves. Answers are armed with UI.OnDialog before the command runs, and the handler runs once
' the matching dialog is up; message boxes and file dialogs are matched by caption or type name
' through OnMessage and OnFileDialog. Within wraps each command that opens a modal dialog, so a
' dialog still open after a deadline is cancelled. Run closes the https warning around every body,
' and Menus lends one frmBrowser to all tests of the class. Settings live in the shared
' MySettings.Default, so each test first sets the values it relies on, and some restore them
' afterwards.
Imports System.IO
Imports In2Net_3._6.My

''' <summary>
''' The dialogs that the menus of a browser tab (frmBrowser) open, and those that the first start
''' asks: each is opened as the program opens it, answered as a user would, and checked for what it
''' did.
''' </summary>
Public Class DialogTests
    ''' <summary>
    ''' Shared by all tests of the class; Menus creates it on first use and later calls get the same
    ''' form.
    ''' </summary>
    Private Shared tabMenus As frmBrowser

    ''' <summary>
    ''' Runs a test body on the UI thread, closing the warning that every page not on https opens.
    ''' </summary>
    Private Shared Sub Run(body As Action)
        UI.Run(Sub()
                   ' Using disposes the dismisser when body ends or throws.
                   Using UI.Dismiss(Of warning)()
                       body()
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' The menus that each tab of the main window carries; opening the tools needs no page.
    ''' </summary>
    Private Shared Function Menus() As frmBrowser
        If tabMenus Is Nothing Then tabMenus = New frmBrowser()
        Return tabMenus
    End Function

    ''' <summary>Answers OK to the next message box of the program (titled "In2Net 4").</summary>
    Private Shared Sub OnMessage(seen As Action)
        ' The filter takes only modal forms captioned "In2Net 4" whose type is not from the
        ' program's assembly, so a message box matches but a program form with that caption does
        ' not.
        UI.OnDialog(Of Form)(Sub(f)
                              seen()
                              ' Setting DialogResult on a modal form closes it and makes its
                              ' ShowDialog return OK.
                              f.DialogResult = DialogResult.OK
                          End Sub, Function(f) f.Modal AndAlso f.Text = "In2Net 4" AndAlso f.GetType().Assembly IsNot GetType(Form1).Assembly)
    End Sub

    ''' <summary>Types path into the next file dialog and presses its Open or Save button.</summary>
    Private Shared Sub OnFileDialog(path As String)
        UI.OnDialog(Of Form)(Sub(f)
                              ' The file-name box is taken as the editable ComboBox of exactly
                              ' type ComboBox; boxes in DropDownList style are skipped.
                              f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
                              ' Either caption is accepted, so the same helper serves both save
                              ' and open dialogs.
                              f.Controls.OfType(Of Button)().First(Function(c) c.Text = "Save" OrElse c.Text = "Open").PerformClick()
                          End Sub, Function(f) f.Modal AndAlso f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm")
    End Sub

    ''' <summary>
    ''' Runs action, which opens a modal dialog; whatever is still open after the time has run out
    ''' is closed, so a broken dialog fails the test instead of hanging it.
    ''' </summary>
    Private Shared Sub Within(milliseconds As Integer, action As Action)
        ' The clock starts before action opens its dialog, so the deadline counts from the call.
        Dim watch = Stopwatch.StartNew()
        ' A Windows Forms timer ticks on the UI thread, and its ticks still arrive while a modal
        ' dialog runs its own message loop inside action.
        Dim guard As New Timer With {.Interval = 100}
        AddHandler guard.Tick, Sub()
                                   ' Before the deadline each tick does nothing; after it every
                                   ' tick cancels whichever modal forms are visible, including
                                   ' dialogs opened by other dialogs.
                                   If watch.ElapsedMilliseconds < milliseconds Then Return
                                   ' ToList copies the matching forms first, because cancelling
                                   ' can close forms and change Application.OpenForms during the
                                   ' loop.
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       f.DialogResult = DialogResult.Cancel
                                   Next
                               End Sub
        guard.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the guard even when action throws, so it cannot cancel a
            ' later test's dialogs.
            guard.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ChangeName_SavesTheNameAndClearsShwname_RefusesAnEmptyOne()
        Run(Sub()
                   Dim s = MySettings.Default
                   ' The test starts with no name and shwname on, so it can show that a refusal
                   ' leaves shwname on and only a saved name clears it.
                   s.name = "" : s.shwname = True
                   Dim refused = False, openAfterRefusal = False, shwnameAfterRefusal = False
                   UI.OnDialog(Of Form9)(Sub(f)
                                          ' A name of spaces only must be refused like an empty
                                          ' one.
                                          f.TextBox1.Text = "   "
                                          ' Armed before the click, because the refusal's message
                                          ' box opens during PerformClick and blocks it until
                                          ' answered.
                                          OnMessage(Sub() refused = True)
                                          f.OK.PerformClick()
                                          ' Read after the message box has closed: the dialog must
                                          ' still be open for a second try.
                                          openAfterRefusal = f.Visible
                                          shwnameAfterRefusal = s.shwname
                                          f.TextBox1.Text = "Anna"
                                          f.OK.PerformClick()
                                      End Sub)
                   ' The Form9 handler makes both attempts inside this one call; the asserts below
                   ' read what it recorded.
                   Within(10000, Sub() Menus().ChangeNameToolStripMenuItem.PerformClick())
                   Assert.True(refused)
                   Assert.True(openAfterRefusal)
                   Assert.True(shwnameAfterRefusal)
                   Assert.Equal("Anna", s.name)
                   Assert.False(s.shwname)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeAeroSkin_ShowsTheStoredLookAndSavesTheChosenOne()
        Run(Sub()
                   Dim s = MySettings.Default
                   ' With this stored state the dialog is expected to open with Label4 visible and
                   ' RadioButton1 checked.
                   s.aero = False : s.form5 = True : s.aero2first = False
                   Dim notice = False, glassAtOpen = False
                   UI.OnDialog(Of Form5)(Sub(f)
                                          notice = f.Label4.Visible
                                          glassAtOpen = f.RadioButton1.Checked
                                          ' Choosing RadioButton2 and pressing OK must store aero
                                          ' True, clear form5 and set aero2first, as asserted
                                          ' below.
                                          f.RadioButton2.Checked = True
                                          f.OK.PerformClick()
                                      End Sub)
                   Try
                       Within(10000, Sub() Menus().ChangeAeroSkinToolStripMenuItem.PerformClick())
                       Assert.True(notice)
                       Assert.True(glassAtOpen)
                       Assert.True(s.aero)
                       Assert.False(s.form5)
                       Assert.True(s.aero2first)
                   Finally
                       ' Form13 would restart the program while aero2first is set.
                       s.aero = True : s.aero2first = False
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoShutdown_StartsShutdownExeAtZero_CancelStopsIt()
        Run(Sub()
                   Dim log = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "windows-standins.log")
                   ' Gives an empty string while the log does not exist yet, so the lambda can be
                   ' polled before anything has been started.
                   Dim logged = Function() If(File.Exists(log), File.ReadAllText(log), "")
                   Dim counting = ""
                   UI.OnDialog(Of Form15)(Sub(f)
                                           ' RadioButton2 with one second asks for a restart;
                                           ' Start shows the countdown in Label2 at once, which is
                                           ' read before the handler returns.
                                           f.RadioButton2.Checked = True
                                           f.NumericUpDown1.Value = 1
                                           f.Start.PerformClick()
                                           counting = f.Label2.Text
                                       End Sub)
                   Within(10000, Sub() Menus().AutoShutdownRestartToolStripMenuItem.PerformClick())
                   Assert.Equal("Restarting in 00:00:01", counting)
                   ' The line feed after "-r" means the logged line must end right there; the log
                   ' text doubles as the failure message.
                   Assert.True(UI.WaitFor(Function() logged().Contains("shutdown.exe -r" & vbLf)), logged())

                   UI.OnDialog(Of Form15)(Sub(f)
                                           ' RadioButton1 with one second, started and cancelled
                                           ' at once.
                                           f.RadioButton1.Checked = True
                                           f.NumericUpDown1.Value = 1
                                           f.Start.PerformClick()
                                           f.Cancel.PerformClick()
                                       End Sub)
                   Within(10000, Sub() Menus().AutoShutdownRestartToolStripMenuItem.PerformClick())
                   ' Two seconds is longer than the one-second countdown, so a shutdown that was
                   ' not stopped would already be in the log.
                   UI.Pump(2000)
                   Assert.DoesNotContain("shutdown.exe -s", logged())
               End Sub)
    End Sub

    <Fact>
    Public Sub QuickPad_SavesAFileAndOpensItAgain()
        Run(Sub()
                   ' A file name from a new Guid in the temp folder, so no two runs share a file.
                   Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
                   Menus().QuickPadToolStripMenuItem.PerformClick()
                   ' The command shows the pad without blocking, so it is read from My.Forms right
                   ' after the click and checked for Visible.
                   Dim pad = MyProject.Forms.Form16
                   Try
                       Assert.True(pad.Visible)
                       pad.TextBox1.Text = "first line" & vbCrLf & "second line"
                       ' Armed before each command: Save and Open both show a modal file dialog
                       ' that blocks PerformClick until the helper has typed the path and pressed
                       ' the button.
                       OnFileDialog(file)
                       Within(10000, Sub() pad.SaveToolStripMenuItem.PerformClick())
                       ' The text is compared with its CRLF break, so the pad must write it
                       ' exactly, with nothing added.
                       Assert.Equal("first line" & vbCrLf & "second line", IO.File.ReadAllText(file))
                       ' Clearing first means the text can only come back by reading the file.
                       pad.TextBox1.Text = ""
                       OnFileDialog(file)
                       Within(10000, Sub() pad.OpenToolStripMenuItem.PerformClick())
                       Assert.Equal("first line" & vbCrLf & "second line", pad.TextBox1.Text)
                   Finally
                       pad.Close()
                       ' Runs even when an assert fails; File.Delete does nothing if the file was
                       ' never written.
                       IO.File.Delete(file)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckUpdates_DownloadOpensTheDownloader_CloseOnlyCloses()
        Run(Sub()
                   ' aero is set to True so the offer opens with a fixed look whatever earlier
                   ' tests left.
                   MySettings.Default.aero = True
                   Menus().CheckUpdatesToolStripMenuItem1.PerformClick()
                   Dim offer = MyProject.Forms.Form25
                   Assert.True(offer.Visible)
                   ' The offer's label must not carry the text that announces a downloadable
                   ' update.
                   Assert.DoesNotContain("update of In2Net can be downloaded", offer.Label1.Text)
                   offer.CloseButton.PerformClick()
                   Assert.False(offer.Visible)
                   ' Closing only hides the offer; no downloader window may appear.
                   Assert.False(Application.OpenForms.OfType(Of frmDLMain)().Any())

                   Menus().CheckUpdatesToolStripMenuItem1.PerformClick()
                   ' Read from My.Forms again, since a default instance that was disposed is
                   ' replaced by a new form.
                   offer = MyProject.Forms.Form25
                   offer.Download.PerformClick()
                   ' SingleOrDefault also fails the test if more than one downloader window is
                   ' open.
                   Dim downloader = Application.OpenForms.OfType(Of frmDLMain)().SingleOrDefault()
                   Assert.False(offer.Visible)
                   Assert.NotNull(downloader)
                   Assert.True(downloader.Visible)
                   ' The downloader opens with an https address already filled in.
                   Assert.StartsWith("https://", downloader.txtURL.Text)
                   downloader.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ElementProperties_ListTagAttributesAndTextOfTheElement()
        Run(Sub()
                   Using web As New WebServer()
                       Dim tab = ListEditorTests.OpenTab(web.Add("/props.html", "<html><body id=""page"" title=""The page"">Some text</body></html>"))
                       ' The element under the mouse, which the tab keeps in oElement (the body, as the
                       ' stand-in engine paints nothing).
                       tab.ElementProprToolStripMenuItem.PerformClick()
                       ' Single fails if the command opened no properties window or more than one.
                       Dim props = Application.OpenForms.OfType(Of frmProperties)().Single()
                       Try
                           Assert.Equal("BODY", props.TagName.Text)
                           ' Attributes appear in source order, each as an item holding the name
                           ' with a first subitem holding the value.
                           Assert.Equal({"id=page", "title=The page"},
                                        props.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text).ToArray())
                           Assert.Equal("Some text", props.ElementText.Text)
                       Finally
                           props.Close()
                       End Try
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SecurityInfo_ShowsTheAddressOfTheActiveTab()
        Run(Sub()
                   Using web As New WebServer()
                       Dim url = web.Add("/secure.html", "<html><body>secure</body></html>")
                       Dim tab = ListEditorTests.OpenTab(url)
                       Dim address As String = Nothing
                       UI.OnDialog(Of frmSecInfo)(Sub(f)
                                                   ' The address is read inside the handler, while the
                                                   ' dialog is still open and before OK closes it.
                                                   address = f.Address.Text
                                                   f.OK.PerformClick()
                                               End Sub)
                       Within(10000, Sub() tab.SecurityInfoToolStripMenuItem.PerformClick())
                       ' The dialog must show the active tab's URL exactly as served.
                       Assert.Equal(url, address)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PageSource_ShowsTheSourceOfThePage()
        Run(Sub()
                   Using web As New WebServer()
                       Dim tab = ListEditorTests.OpenTab(web.Add("/source.html", "<html><body><p>source-marker</p></body></html>"))
                       tab.PageSourceToolStripMenuItem.PerformClick()
                       Dim source = MyProject.Forms.Form2
                       Try
                           Assert.True(source.Visible)
                           ' The source window must be read-only and hold the served markup
                           ' unchanged.
                           Assert.True(source.TextBox1.ReadOnly)
                           Assert.Contains("<p>source-marker</p>", source.TextBox1.Text)
                       Finally
                           source.Close()
                       End Try
                   End Using
               End Sub)
    End Sub

    ''' <summary>Writes a short wave file of silence (8-bit mono PCM at 8 kHz, a tenth of a second).</summary>
    Private Shared Sub WriteSilence(file As String)
        Using w As New BinaryWriter(IO.File.Create(file))
            ' The RIFF size is 36 + 800: the 4 bytes of "WAVE", the 24-byte fmt chunk and the
            ' 8-byte data header, plus 800 data bytes.
            w.Write("RIFF".ToCharArray()) : w.Write(36 + 800) : w.Write("WAVEfmt ".ToCharArray())
            ' A 16-byte fmt chunk: PCM format 1, one channel, 8000 samples a second and 8000 bytes
            ' a second (8000 × 1 channel × 1 byte).
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000)
            ' Block align 1 and 8 bits a sample, then a data chunk of 800 bytes, a tenth of a
            ' second at 8000 bytes a second.
            w.Write(CShort(1)) : w.Write(CShort(8)) : w.Write("data".ToCharArray()) : w.Write(800)
            ' 8-bit PCM samples are unsigned with 128 as the zero level, so 800 of them are
            ' silence.
            w.Write(Enumerable.Repeat(CByte(128), 800).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MediaPlayer_PlaysAndStopsASound_RefusesAMissingFile()
        Run(Sub()
                   Dim sound = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".wav")
                   WriteSilence(sound)
                   Dim playing = "", stopped = "", refused = False
                   UI.OnDialog(Of Form14)(Sub(f)
                                           ' Play and Stop each set Label2 before PerformClick
                                           ' returns, so the text is read right after each click.
                                           f.TextBox1.Text = sound
                                           f.Play.PerformClick()
                                           playing = f.Label2.Text
                                           f.StopPlaying.PerformClick()
                                           stopped = f.Label2.Text
                                           ' A file name that does not exist; the message box it
                                           ' raises is answered by the OnMessage armed just before
                                           ' Play.
                                           f.TextBox1.Text = sound & ".missing"
                                           OnMessage(Sub() refused = True)
                                           f.Play.PerformClick()
                                           ' Close ends the modal dialog, so Within returns well
                                           ' before its deadline.
                                           f.Close()
                                       End Sub)
                   Within(10000, Sub() Menus().MediaPlayerToolStripMenuItem1.PerformClick())
                   ' Deleted as soon as the dialog has closed, before the asserts, so a failing
                   ' assert leaves no file behind.
                   File.Delete(sound)
                   Assert.Equal("Playing " & Path.GetFileName(sound), playing)
                   Assert.Equal("Stopped", stopped)
                   Assert.True(refused)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutReportBugAndSupport_ShowTheVersionAndTheirPages()
        Run(Sub()
                   Dim about = "", address As Uri = Nothing
                   UI.OnDialog(Of Form3)(Sub(f)
                                          ' The two labels joined by a space must read as the
                                          ' assembly name, "Version" and the full four-part
                                          ' version.
                                          about = f.Label1.Text & " " & f.Label2.Text
                                          f.OK.PerformClick()
                                      End Sub)
                   Within(10000, Sub() Menus().AboutIn2NetToolStripMenuItem.PerformClick())
                   Dim name = GetType(Form1).Assembly.GetName()
                   Assert.Equal(name.Name & " Version " & name.Version.ToString(), about)

                   UI.OnDialog(Of Form4)(Sub(f)
                                          ' Waits up to 5000 ms for the page's address to have a
                                          ' host; the wait's result is not asserted, so a page
                                          ' that never loads fails as a wrong address below.
                                          UI.WaitFor(Function() f.WebBrowser1.Url IsNot Nothing AndAlso f.WebBrowser1.Url.Host <> "", 5000)
                                          address = f.WebBrowser1.Url
                                          f.Close()
                                      End Sub)
                   Within(10000, Sub() Menus().ReportBugToolStripMenuItem1.PerformClick())
                   ' The ?. gives Nothing instead of throwing when no address was read, so the
                   ' assert reports the mismatch.
                   Assert.Equal("http://www.app-support.example/bugreport", address?.ToString())

                   UI.OnDialog(Of Form10)(Sub(f)
                                           UI.WaitFor(Function() f.WebBrowser1.Url IsNot Nothing AndAlso f.WebBrowser1.Url.Host <> "", 5000)
                                           address = f.WebBrowser1.Url
                                           f.Close()
                                       End Sub)
                   Within(10000, Sub() Menus().OnlineSupportToolStripMenuItem.PerformClick())
                   Assert.Equal("http://www.app-support.example/support", address?.ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStart_AsksTheLookThenTheName()
        Run(Sub()
                   Dim s = MySettings.Default
                   ' form5 True, shwname True and an empty name are the state under which the test
                   ' expects Form1 to ask both questions; tabsave and load are shared settings too
                   ' and are fixed here.
                   s.user1enable = False : s.form5 = True : s.shwname = True : s.aero = True : s.name = ""
                   s.tabsave = False : s.load = "about:blank"
                   Dim asked As New List(Of String)
                   UI.OnDialog(Of Form5)(Sub(look)
                                          asked.Add("look")
                                          look.RadioButton2.Checked = True
                                          ' The name answer is armed inside the look handler, so
                                          ' it can only match a Form9 that opens after the look
                                          ' dialog has appeared.
                                          UI.OnDialog(Of Form9)(Sub(name)
                                                                 asked.Add("name")
                                                                 name.TextBox1.Text = "Anna"
                                                                 name.OK.PerformClick()
                                                             End Sub)
                                          ' OK is pressed only once the name answer is armed.
                                          look.OK.PerformClick()
                                      End Sub)
                   Dim main As New Form1()
                   Try
                       ' Show runs the window's start-up, which shows both dialogs modally, so it
                       ' returns only when both are answered or cancelled at the deadline.
                       Within(10000, Sub() main.Show())
                       Assert.Equal({"look", "name"}, asked)
                       Assert.False(s.form5)
                       Assert.False(s.shwname)
                       Assert.Equal("Anna", s.name)
                       ' The look chosen at start applies at once, so no restart is asked for.
                       Assert.False(s.aero2first)
                   Finally
                       main.Close()
                   End Try
               End Sub)
    End Sub
End Class
