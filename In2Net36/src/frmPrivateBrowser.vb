Imports System.Windows.Forms
Partial Public Class frmPrivateBrowser
    ''' <summary>
    ''' Only the link text in the pop-up list decides whether this window may open new windows; this
    ''' and the other public fields below are filled here or by other forms.
    ''' </summary>
    Public NumFeeds As Integer
    ''' <summary>
    ''' Declared WithEvents, so assigning it in DocumentCompleted wires oDoc_MouseDown and
    ''' oDoc_MouseMove to each newly loaded page; before the first load no mouse handler fires.
    ''' </summary>
    Public WithEvents oDoc As HtmlDocument
    ''' <summary>
    ''' Element last found under the pointer. The context menu's Opening handler and the image, link
    ''' and properties handlers all read it, so it must be set by the mouse handlers before the menu
    ''' is used.
    ''' </summary>
    Public oElement As HtmlElement
    Public Mpoint As Point
    Public TempPopAllowed As Boolean
    Public popURL As String
    Public pp As Boolean
    ''' <summary>
    ''' With UseInternalMenu on, a right click over an INPUT element turns the control's own context
    ''' menu on, and any other click turns it off. The check reads oElement as set by the previous
    ''' mouse event, and oElement is refreshed only afterwards.
    ''' </summary>
    Private Sub oDoc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseDown
        If My.Settings.UseInternalMenu Then
            If e.MouseButtonsPressed = MouseButtons.Right AndAlso oElement.TagName = "INPUT" Then
                WebBrowser1.IsWebBrowserContextMenuEnabled = True
            Else
                WebBrowser1.IsWebBrowserContextMenuEnabled = False
            End If
        End If
        ' Re-reads the element under the pointer, so the context menu opened by this click sees
        ' the element that was clicked.
        oElement = oDoc.GetElementFromPoint(New Point(e.ClientMousePosition.X, e.ClientMousePosition.Y))
    End Sub
    


    Private Sub oDoc_MouseMove(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.HtmlElementEventArgs) _
       Handles oDoc.MouseMove
        ' Errors are skipped line by line, so a failure while writing the tag label still lets
        ' oElement be updated.
        On Error Resume Next
        Dim Mpoint As New Point(e.ClientMousePosition.X, e.ClientMousePosition.Y)
        ' The label shows the tag of the element found on the previous move, for example "<IMG>",
        ' one event behind the pointer.
        If My.Settings.ShowTags Then
            AppPrivateManager.MainForm.Label1.Text = "<" & oElement.TagName & ">"
        Else
            AppPrivateManager.MainForm.Label1.Text = String.Empty
        End If
        oElement = oDoc.GetElementFromPoint(Mpoint)
    End Sub
    ''' <summary>
    ''' Keeps the main window's back button in step with this control's history.
    ''' </summary>
    Private Sub WebBrowser1_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.CanGoBackChanged
        If WebBrowser1.CanGoBack Then
            Form7.ButtonX1.Enabled = True
        Else
            Form7.ButtonX1.Enabled = False
        End If
    End Sub

    Private Sub WebBrowser1_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.CanGoForwardChanged
        If WebBrowser1.CanGoForward Then
            Form7.ButtonX2.Enabled = True
        Else
            Form7.ButtonX2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs after each page load: it checks the black list, colours the address bar, loads the site
    ''' icon and syncs the pop-up menu check. Every step sits in one Try, so an error skips the
    ''' remaining steps, but the status and picture settings after the Try always run.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        oDoc = WebBrowser1.Document
        ' Chooses a starting element so the context menu has something to inspect before the mouse
        ' moves.
        oElement = oDoc.GetElementFromPoint(Mpoint)

        Try
            WebBrowser1.ContextMenuStrip.ResumeLayout()
            If My.Settings.BlackList.Count Then
                ' Each black-list entry is matched as a substring of the full URI, so an entry
                ' that is part of a longer address also matches, and every matching entry brings
                ' up its own prompt.
                For Each lst In My.Settings.BlackList
                    If WebBrowser1.Url.AbsoluteUri.Contains(lst) Then
                        ' YesNo shows Yes and No buttons. Only No leaves the page, going back if
                        ' history allows and home otherwise.
                        If MsgBox("Warning! This site is in Black List! Continue?", MsgBoxStyle.YesNo, "In2Net 3.8") = MsgBoxResult.No Then
                            If WebBrowser1.CanGoBack Then
                                WebBrowser1.GoBack()
                            Else
                                WebBrowser1.GoHome()
                            End If
                        End If

                    End If
                Next
            End If


            ' The address is padded with six spaces, which is why both prefix checks below include
            ' the same padding.
            Form7.ComboBox1.Text = "      " & WebBrowser1.Url.ToString

            ' Plain http is shown dark red on white, and https green on ivory with PictureBox95
            ' shown, which every other page hides. A page that is neither keeps the previous
            ' colours.
            If Form7.ComboBox1.Text.StartsWith("      " & "http://") Then
                Form7.ComboBox1.ForeColor = Color.DarkRed
                Form7.ComboBox1.BackColor = Color.White
            End If
            Form7.Label4.Visible = False
            Form7.PictureBox95.Visible = False

            If Form7.ComboBox1.Text.StartsWith("      " & "https://") Then
                Form7.ComboBox1.ForeColor = Color.Green
                Form7.ComboBox1.BackColor = Color.Ivory
                Form7.PictureBox95.Visible = True
            End If

            Dim Address As New Uri(Form7.ComboBox1.Text)
            Try
                
                ' Addresses that contain the excluded host text always get the built-in icon
                ' instead of a request.
                If Form7.ComboBox1.Text.Contains("jimdo.com") = False Then
                    If (Address.HostNameType = UriHostNameType.Dns) Then
                        ' A synchronous request on the UI thread. Any failure, such as a 404 or a
                        ' stream that is not an image, ends in the Catch, which shows the built-in
                        ' icon.
                        AppManager.LoadWebImageToPictureBox(Form7.PictureBox1, "http://" & Address.Host & "/favicon.ico")
                    End If
                Else
                    Form7.PictureBox1.Image = My.Resources._21
                End If

            Catch ex As Exception
                Form7.PictureBox1.Image = My.Resources._21

            End Try
            Form7.PictureBox1.Visible = True

            'PopUp
            For Each Lst In My.Settings.PopUp
                ' Compares the selected tab's document domain, not this control's, against each
                ' pop-up entry by substring. With an empty list the menu check is left as it was.
                If CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.Domain.Contains(Lst) Then
                    Form7.AlwaysAllowPopUpsToolStripMenuItem.Checked = True
                    Exit For
                Else
                    Form7.AlwaysAllowPopUpsToolStripMenuItem.Checked = False
                End If
            Next
        Catch ex As Exception
        End Try
        Form7.StatusStrip2.Visible = False
        Form7.PictureBox10.Visible = False
        Form7.PictureBox3.Visible = False
        Form7.PictureBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Updates the tab and window title from DocumentTitle when navigation starts, so they show the
    ''' title of the page being left until the next event.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Try
            Form7.StatusStrip2.Visible = False
            Form7.PictureBox10.Visible = False
            Form7.PictureBox3.Visible = False
            Form7.PictureBox1.Visible = True
            Form7.Label1.Text = WebBrowser1.StatusText
            Form7.TabControl1.SelectedTab.Text = WebBrowser1.DocumentTitle
            Form7.Text = WebBrowser1.DocumentTitle
            ' A title containing that text causes the page to be blanked and Dialog1 to be shown
            ' instead.
            If WebBrowser1.DocumentTitle.Contains("Internet Explorer:") Then
                WebBrowser1.DocumentText = ""
                Dialog1.Show()
            End If
            WebBrowser1.ContextMenuStrip.ResumeLayout()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow
        ' A pop-up is blocked, and the notice shown, unless the site is on the allowed list.
        e.Cancel = True
        Form7.MenuStrip1.Visible = True
        For Each Lst In My.Settings.PopUp
            If Not CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.Domain.Contains(Lst) Then
                e.Cancel = True
                Form7.MenuStrip1.Visible = True
            Else
                e.Cancel = False
                Form7.MenuStrip1.Visible = False
                Exit For
            End If
        Next
    End Sub
#Region "Context Menu"

    ''' <summary>
    ''' Stores the selected tab's address in the saved bookmark list and in the ts menu. The same
    ''' address can be added more than once.
    ''' </summary>
    Private Sub AddToBookmarksToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToBookmarksToolStripMenuItem1.Click

        My.Settings.Bookmarks_Menu.Add(CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
        Form7.ts.Items.Add(CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).ShowSaveAsDialog()
    End Sub

    ''' <summary>
    ''' Opens the image scraper modally; this form does no scraping itself.
    ''' </summary>
    Private Sub SaveAllImagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllImagesToolStripMenuItem.Click
        frmScrapeImages.ShowDialog()
    End Sub

#Region "Security"
    ''' <summary>
    ''' Fills frmSecInfo's EncryptLevel label and then shows frmSecInfo modally.
    ''' </summary>
    Private Sub SecurityInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim select1 As Boolean = True
        If select1 Then
            frmSecInfo.EncryptLevel.Text = WebBrowserEncryptionLevel.Bit40.ToString()
        End If
        select1 = True
        If select1 Then
            frmSecInfo.EncryptLevel.Text = WebBrowserEncryptionLevel.Bit56.ToString()
        End If
        select1 = True
        If select1 Then
            frmSecInfo.EncryptLevel.Text = WebBrowserEncryptionLevel.Mixed.ToString()
        End If
        select1 = True
        If select1 Then
            frmSecInfo.EncryptLevel.Text = WebBrowserEncryptionLevel.Insecure.ToString()
        End If
        select1 = True
        If select1 Then
            frmSecInfo.EncryptLevel.Text = WebBrowserEncryptionLevel.Bit128.ToString()
        End If
        frmSecInfo.ShowDialog()
    End Sub
#End Region
#Region "Printing Solutions"
    ''' <summary>
    ''' Like most of the menu handlers below, it acts on the browser in Form7's selected tab, not on
    ''' WebBrowser1, so the selected tab's first control must be a WebBrowser.
    ''' </summary>
    Private Sub PageSetupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem1.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPageSetupDialog()
    End Sub

    Private Sub QuickPrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickPrintToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Print()
    End Sub

    Private Sub PrintPagePreviewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPagePreviewToolStripMenuItem1.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintPreviewDialog()
    End Sub

    Private Sub PrintToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem3.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintDialog()
    End Sub
#End Region
    Private Sub PageProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageProprietesToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPropertiesDialog()
    End Sub
    ''' <summary>
    ''' The two direction items work as a pair: each click checks one item, clears the other and
    ''' sets the direction of the current document only, so a new page starts again with the
    ''' browser's default.
    ''' </summary>
    Private Sub RightToLeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToLeftToolStripMenuItem.Click
        RightToLeftToolStripMenuItem.Checked = True
        LeftToRightToolStripMenuItem.Checked = False
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.RightToLeft = True
    End Sub

    Private Sub LeftToRightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftToRightToolStripMenuItem.Click
        RightToLeftToolStripMenuItem.Checked = False
        LeftToRightToolStripMenuItem.Checked = True
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.RightToLeft = False
    End Sub
#Region "Image Menu"
    Private Sub SaveImageAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageAsToolStripMenuItem.Click
        Dim pic As New PictureBox
        Dim save As New SaveFileDialog
        Try
            save.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            Dim srcParts As String() = Split(oElement.GetAttribute("src"), "/")
            save.Title = "Save web image"
            save.FileName = srcParts(UBound(srcParts))

            ' The image is downloaded only after the user confirms, and it is always written in
            ' GIF format whatever extension the name has.
            If save.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso save.FileName <> String.Empty Then
                AppPrivateManager.LoadWebImageToPictureBox(pic, oElement.GetAttribute("src"))
                pic.Image.Save(save.FileName, Imaging.ImageFormat.Gif)
            End If
        Finally
            ' Runs even when loading or saving throws, so the temporary PictureBox and the dialog
            ' are always released.
            pic.Dispose()
            save.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Opens the image source in a new frmBrowser tab through AppPrivateManager.
    ''' </summary>
    Private Sub ViewImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewImageToolStripMenuItem.Click
        Dim Br As New frmBrowser
        AppPrivateManager.AddTab(Br, oElement.GetAttribute("src"))
    End Sub

    ''' <summary>
    ''' Downloads the image into a throwaway PictureBox only so its Image can be put on the
    ''' clipboard, then disposes the box.
    ''' </summary>
    Private Sub CopyImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageToolStripMenuItem.Click
        Dim pic As New PictureBox
        AppPrivateManager.LoadWebImageToPictureBox(pic, oElement.GetAttribute("src"))
        Clipboard.SetImage(pic.Image)
        pic.Dispose()
    End Sub

    Private Sub ImageProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageProprietesToolStripMenuItem.Click
        Dim frm As New frmProperties
        frm.obj = oElement
        frm.Show()
    End Sub
#End Region
#Region "Link Menu"
    ''' <summary>
    ''' HREF is read from oElement, which is the anchor itself only when the Link submenu was shown
    ''' for an "A" element.
    ''' </summary>
    Private Sub OpenInNewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInNewTabToolStripMenuItem.Click
        Dim Br As New frmBrowser
        AppPrivateManager.AddTab(Br, oElement.GetAttribute("HREF"))
    End Sub

    Private Sub CopyLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
        Clipboard.SetText(oElement.GetAttribute("HREF"))
    End Sub

    Private Sub LinkProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkProprietesToolStripMenuItem.Click
        Dim frm As New frmProperties
        frm.obj = oElement
        frm.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Shows the Image submenu only for IMG elements and the Link submenu only for A elements. With
    ''' no element captured, both keep the visibility they had the last time the menu opened.
    ''' </summary>
    Private Sub brwsContext_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles brwsContext.Opening
        If Not IsNothing(oElement) Then
            If oElement.TagName = "IMG" Then
                ImageToolStripMenuItem.Visible = True
                ImageSeparator.Visible = True
            Else
                ImageToolStripMenuItem.Visible = False
                ImageSeparator.Visible = False
            End If
            If oElement.TagName = "A" Then
                LinkToolStripMenuItem.Visible = True
                LinkSeparator.Visible = True
            Else
                LinkToolStripMenuItem.Visible = False
                LinkSeparator.Visible = False
            End If
        End If
        ' Back and Forward are enabled from the selected tab's history each time the menu opens.
        GoBackToolStripMenuItem1.Enabled = CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).CanGoBack
        GoForwadToolStripMenuItem.Enabled = CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).CanGoForward
    End Sub

    Private Sub GoBackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoBackToolStripMenuItem1.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub GoForwadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoForwadToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()
    End Sub

    ''' <summary>
    ''' Copies the selected tab's HTML into Form2, minimizes the main window and waits until Form2
    ''' is closed.
    ''' </summary>
    Private Sub ShowRulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowRulerToolStripMenuItem.Click
        Form2.TextBox1.Text = CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentText
        Form7.WindowState = FormWindowState.Minimized
        Form2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copy and Paste run the document's own editing commands on the current selection or focused
    ''' field; DBNull.Value stands for no command argument.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("Copy", False, DBNull.Value)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Document.ExecCommand("Paste", False, DBNull.Value)
    End Sub

    ''' <summary>
    ''' Opens a non-modal properties window for whatever element was last under the pointer.
    ''' </summary>
    Private Sub ElementProprToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementProprToolStripMenuItem.Click
        Dim frm As New frmProperties
        frm.obj = oElement
        frm.Show()
    End Sub
#End Region


End Class
