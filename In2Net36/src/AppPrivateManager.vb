''' <summary>
''' The services of AppManager for the In2Private window, Form7, and its frmPrivateBrowser tabs.
''' </summary>
Public Class AppPrivateManager

    Public Shared ReadOnly Property MainForm() As Form7
        Get
            Return Form7
        End Get
    End Property

    ''' <summary>
    ''' Adds a page to Form7's TabControl1 as Form7 builds its tabs, holding the browser of the
    ''' given frmBrowser, and sends it to url.
    ''' </summary>
    Public Shared Sub AddTab(ByVal Browser As frmBrowser, ByVal url As String)
        MainForm.TabControl1.TabPages.Add("New Page")
        MainForm.TabControl1.SelectTab(MainForm.tabCount)
        Browser.wb.Dock = DockStyle.Fill
        MainForm.TabControl1.SelectedTab.Controls.Add(Browser.wb)
        MainForm.tabCount = MainForm.tabCount + 1
        Browser.wb.ScriptErrorsSuppressed = True
        Browser.wb.Navigate(url)
    End Sub

    Public Shared Sub LoadWebImageToPictureBox(ByVal Box As PictureBox, ByVal url As String)
        AppManager.LoadWebImageToPictureBox(Box, url)
    End Sub
End Class
