Imports ComponentFactory.Krypton.Toolkit
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below are declared without initializers, so each one holds Nothing until
    ''' InitializeComponent creates it. InitializeComponent therefore has to run before any other
    ''' constructor code or event handler reads those fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws. Without
        ' it, the form's window handle and child controls could be left undisposed after a failure
        ' in a component.
        Try
            ' disposing is True only on an explicit Dispose call and False when the finalizer
            ' runs. Other managed objects may be touched only in the True case. components is
            ' Nothing when no container was ever created, and the check skips it instead of
            ' throwing a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes every component registered with it.
                ' Components created with this container as their owner are therefore released
                ' here without separate calls.
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose passes the same flag to Form, which tears down the window handle and
            ' its child controls. It runs on both the normal and the exception path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ChangeNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ButtonX1, ButtonX2, Buttonx3 and KryptonButton2 are Krypton controls, while ButtonX4 further
    ''' down is a DotNetBar ButtonX despite the similar name. Check the declared type before
    ''' changing their properties, because the two libraries expose different members.
    ''' </summary>
    Friend WithEvents Buttonx3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ButtonX2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ButtonX1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonDropButton1 As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox95 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ChangeAeroSkinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowBookmarksBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabControl1 is a FlatTabControl from AC.ExtendedRenderer rather than the standard
    ''' TabControl. Its painting and tab sizing follow that library.
    ''' </summary>
    Friend WithEvents TabControl1 As AC.ExtendedRenderer.Navigator.FlatTabControl
    Friend WithEvents BlackListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ViewRSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' This item and ContextMenuStrip3 below carry the pop-up-blocking commands. Since they are
    ''' WithEvents fields, their handlers attach through Handles clauses like the other menu items.
    ''' </summary>
    Friend WithEvents PopUpWasBlockedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or shown explicitly with Show.
    ''' </summary>
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AlwaysAllowPopUpsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditAllowPopUpSitesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' i is an instance field, so every new Form7 starts it at 0, and it is never shared between
    ''' windows.
    ''' </summary>
    Private i As Integer = 0
#Region "stopLogo"
    ''' <summary>
    ''' Instance field starting at 8; each window keeps its own copy.
    ''' </summary>
    Private m_Xwid As Integer = 8
    '**********************************************************
    'Variables ----
    '**********************************************************

    Private Const TAB_MARGIN As Integer = 3
    ''' <summary>
    ''' Defaults to False for every new window. Code that changes it affects only this form
    ''' instance.
    ''' </summary>
    Private inNewWindow As Boolean = False 'If you open in a new tab this will open the page in a new tab
    'Stop the logo on bg
    Private stopLogo As Boolean = True
    'Automaticly load bookmarks at startup
    Private loadFavoritesOnLoad As Boolean = My.Settings.Bookmarks_AutoLoad
#End Region

#Region "DragMoveForm"
    ''' <summary>
    ''' Declare statements are implicitly Shared and call into the Desktop Window Manager. The
    ''' function returns an HRESULT, where 0 means success, and fails when desktop composition is
    ''' off. Where dwmapi.dll does not exist, the call throws DllNotFoundException instead, so
    ''' callers must handle both outcomes. MARGINS must match the Win32 layout of four Int32 values
    ''' in the order left, right, top, bottom. Margins of -1 extend the frame over the whole client
    ''' area.
    ''' </summary>
    Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    ''' <summary>
    ''' A Public instance field starting at 0. Any code holding a reference to this form can change
    ''' it, so its value cannot be assumed unchanged between this class's own calls.
    ''' </summary>
    Public tabCount As Integer = 0
#End Region

End Class
