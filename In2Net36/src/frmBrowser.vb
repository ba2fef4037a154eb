Imports System.ComponentModel
Imports Qios.DevSuite.Components
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose always runs, even if disposing the container
        ' throws, so the form's own window handle and base resources are released either way.
        Try
            ' The disposing flag is False when the call comes from the finalizer. Other managed
            ' objects may already be finalized then, so the container is only touched on an
            ' explicit Dispose. The null check covers a form whose designer code never created the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it. Components
                ' placed on the form but not added to the container are not reached here.
                components.Dispose()
            End If
        Finally
            ' The base call runs last, after the container is gone. Running it first would tear
            ' down the form while its components still existed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MediaPlayerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickPadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadManagerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoShutdownRestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeAeroSkinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StartIn2PrivateBrowsingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearRecentHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutIn2NetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OnlineSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportBugToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' The search engine entries are separate ToolStripMenuItem fields. Adding another engine means
    ''' declaring a new WithEvents field and binding its Click handler in the same way.
    ''' </summary>
    Friend WithEvents GoogleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YahooToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YoutubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WikipediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AskcomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EbayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ComboBox1 is a standard Windows Forms ComboBox. Its Text and its Items list are independent:
    ''' setting Text does not add an entry to Items.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToSmartBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The field is typed as exBrowser and declared WithEvents. Handles wb.EventName clauses bind
    ''' to whatever instance the field currently holds, and reassigning the field rebinds them.
    ''' </summary>
    Friend WithEvents wb As exBrowser

#Region " Funccions "

    ''' <summary>
    ''' NumFeeds is a Public Integer and starts at 0. Any code holding a reference to the form can
    ''' read or change it, so no single method owns its value.
    ''' </summary>
    Public NumFeeds As Integer
    ''' <summary>
    ''' oElement is not WithEvents, so its events cannot be bound with Handles. Code has to use
    ''' AddHandler and RemoveHandler, and must detach those handlers itself before replacing the
    ''' element.
    ''' </summary>
    Public oElement As HtmlElement
    ''' <summary>
    ''' Point is a value type. The field starts at (0, 0), and reading it gives a copy, so changing
    ''' X or Y on that copy leaves the stored field unchanged.
    ''' </summary>
    Public Mpoint As Point
    ''' <summary>
    ''' Public Boolean fields start False until code sets them. Because every caller can write them,
    ''' their value depends on which event handler ran last.
    ''' </summary>
    Public TempPopAllowed As Boolean
    ''' <summary>
    ''' A String field starts as Nothing, not as a zero-length string. String.IsNullOrEmpty treats
    ''' both the same and is the safe test before the value is used.
    ''' </summary>
    Public popURL As String
    Public pp As Boolean
    ''' <summary>
    ''' Starts False. Like the other public fields here, it is shared state that any code holding
    ''' the form can change at any time.
    ''' </summary>
    Public in2private As Boolean
#End Region


End Class
