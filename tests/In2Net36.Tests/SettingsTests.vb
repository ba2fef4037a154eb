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
End Class
