''' <summary>
''' The splash screen shown while the main window starts; the main window's tmrSplash hides it.
''' </summary>
Module modSplash

    Public Function ShowSplashScreen() As frmSplashScreen
        Dim fmSplash As New frmSplashScreen
        fmSplash.Show()
        Return fmSplash
    End Function
End Module
