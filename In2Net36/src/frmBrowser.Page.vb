Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Drawing.Imaging

Partial Public Class frmBrowser
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the MouseDown and MouseMove handlers below fire for whichever
    ''' document is assigned here; assigning another document moves those handlers to it.
    ''' </summary>
    Public WithEvents oDoc As HtmlDocument
    ''' <summary>
    ''' Decides whether the built-in browser menu may appear on this press, then records the element
    ''' under the pointer for later presses.
    ''' </summary>
    Private Sub oDoc_MouseDown(sender As Object, e As HtmlElementEventArgs) Handles oDoc.MouseDown
        ' With the setting off, the context-menu flag keeps whatever value it had, and only the
        ' element tracking below runs.
        If My.Settings.UseInternalMenu = True Then
            ' At this point oElement still holds the element from the previous move or press,
            ' because it is updated only afterwards. A right-click while that element is an INPUT
            ' keeps the built-in menu, so a text box can still offer cut and paste.
            If (e.MouseButtonsPressed = MouseButtons.Right) AndAlso oElement.TagName = "INPUT" Then
                wb.IsWebBrowserContextMenuEnabled = True
            Else
                ' Any other button, or any other element, turns the built-in menu off for this
                ' document.
                wb.IsWebBrowserContextMenuEnabled = False
            End If

        End If
        ' The mouse position in the document's client area finds the element at that point.
        oElement = oDoc.GetElementFromPoint(New Point(e.ClientMousePosition.X, e.ClientMousePosition.Y))
    End Sub
    ''' <summary>
    ''' Keeps oElement current as the pointer moves, so the next press can test its tag.
    ''' </summary>
    Private Sub oDoc_MouseMove(sender As Object, e As HtmlElementEventArgs) Handles oDoc.MouseMove
        ' If the lookup raises an error, the assignment is skipped and oElement keeps its previous
        ' value.
        On Error Resume Next
        oElement = oDoc.GetElementFromPoint(New Point(e.ClientMousePosition.X, e.ClientMousePosition.Y))
        If My.Settings.ShowTags Then
        End If
    End Sub
    ''' <summary>
    ''' Counts elements whose Type attribute names an RSS feed, and shows the feed menu and icon
    ''' only when that count is above zero.
    ''' </summary>
    Private Sub DetectFeeds()
        Try
            NumFeeds = 0
            Dim e As HtmlElement
            ' Walks every element in the document, not just the link tags in its head.
            For Each e In wb.Document.All
                ' The match is an exact string comparison, so "application/atom+xml", or the same
                ' text in a different letter case, is not counted.
                If (e.GetAttribute("Type") = "application/rss+xml") Then
                    NumFeeds = NumFeeds + 1
                End If
            Next
            If (NumFeeds = 0) Then
                mnuFeeds.Enabled = False
                feedimg.Visible = False
            Else
                mnuFeeds.Enabled = True
                feedimg.Visible = True
            End If
        Catch ex As Exception
            NumFeeds = 0
            mnuFeeds.Enabled = False
            feedimg.Visible = False

        End Try
    End Sub
    ''' <summary>
    ''' Saves the current absolute address in the stored bookmark list and adds it to the strip on
    ''' Form1 at once. Nothing checks for an existing entry, so adding the same page twice lists it
    ''' twice.
    ''' </summary>
    Private Sub AddToBookmarksToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AddToBookmarksToolStripMenuItem1.Click
        My.Settings.Bookmarks_Menu.Add(wb.Url.AbsoluteUri)
        Form1.ts.Items.Add(wb.Url.AbsoluteUri)
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Hands off to the browser's own Save As dialog, which chooses the file name and format
        ' and writes the file.
        wb.ShowSaveAsDialog()
    End Sub
End Class
