Imports In2Net_3._6.My

Public Class SettingsTests

    ''' <summary>
    ''' What the program changes in place (a bookmark added to the list) and what it only read (the
    ''' start page) must both survive a save and a new load, as at the next start.
    ''' </summary>
    <Fact>
    Public Sub SavedSettingsComeBackAfterReload()
        UI.Run(Sub()
                   Dim s = MySettings.Default
                   Dim startPage = s.load
                   s.Bookmarks_Menu.Add("http://127.0.0.1/kept")
                   s.Save()
                   s.Reload()
                   Assert.Contains("http://127.0.0.1/kept", s.Bookmarks_Menu.Cast(Of String)())
                   Assert.Equal(startPage, s.load)
                   s.Bookmarks_Menu.Remove("http://127.0.0.1/kept")
                   s.Save()
               End Sub)
    End Sub

    ''' <summary>
    ''' Application.Exit (the tab menu's Exit) ends the program without Form1's FormClosed, so the
    ''' settings are kept by the Shutdown that the application raises once its main loop has ended.
    ''' </summary>
    <Fact>
    Public Sub EndOfTheProgram_KeepsTheSettings()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = MainWindowTests.StartMainWindow(web.Add("/p", "<html><body>p</body></html>"))
                       main.tsMnuAddBookmarks.PerformClick()
                       Dim bookmark = MainWindowTests.Address(main)
                       GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MyProject.Application, Nothing)
                       MySettings.Default.Reload()
                       Assert.Contains(bookmark, MySettings.Default.Bookmarks_Menu.Cast(Of String)())
                       MainWindowTests.CloseMainWindow()
                   End Using
               End Sub)
    End Sub
End Class
