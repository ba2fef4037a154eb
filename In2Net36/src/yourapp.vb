Partial Public Class yourapp
    ''' <summary>
    ''' Restores Form1 if it is still minimised, undoing the minimise that Load applied while this
    ''' notice was open.
    ''' </summary>
    Private Sub yourapp_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Form1.WindowState = FormWindowState.Minimized Then
            Form1.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub yourapp_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' When the aero setting is False, the DWM frame is extended into the client area;
        ' otherwise a background image is shown instead.
        If My.Settings.aero = False Then

            Dim frameMargins As MARGINS = New MARGINS
            frameMargins.cxLeftWidth = 2
            frameMargins.cxRightWidth = 2
            frameMargins.cyTopHeight = 2
            ' The 27-pixel bottom margin reaches past the 25-pixel strip below the docked Panel1,
            ' where the checkbox sits.
            frameMargins.cyBottomHeight = 27
            DwmExtendFrameIntoClientArea(Me.Handle, frameMargins)
        Else
            Me.BackgroundImage = My.Resources.backgound1
        End If
        ' Form1 stays minimised while this notice is open; FormClosing restores it.
        Form1.WindowState = FormWindowState.Minimized

    End Sub

#Region "Aero"
    Public Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" _
   (ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer

    Public Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure 'MARGINS
#End Region

    ''' <summary>
    ''' ControlBox starts False, so the window can only be closed once Ok is ticked; unticking hides
    ''' the close button again.
    ''' </summary>
    Private Sub KryptonCheckBox1_CheckedChanged_1(sender As Object, e As EventArgs) Handles KryptonCheckBox1.CheckedChanged
        If Me.KryptonCheckBox1.CheckState = CheckState.Checked Then
            Me.ControlBox = True
        Else
            Me.ControlBox = False
        End If
    End Sub
End Class
