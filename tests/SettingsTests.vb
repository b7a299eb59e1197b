Public Class SettingsTests

    ''' <summary>
    ''' Settings saved while they still hold their defaults, as at the program's first exit, read
    ''' back as they were on the next start, and the connection string saved with them names no
    ''' database account. Run with no saved settings (see the README).
    ''' </summary>
    <Fact>
    Public Sub SavedDefaultsReadBackAsTheyWere()
        Dim Saved As New MySettings, Site As String = Saved.Site
        Saved.Save()
        Assert.Equal(Site, New MySettings().Site)
        Assert.DoesNotContain("User ID=", New MySettings().ConnectionStrig)
    End Sub
End Class
