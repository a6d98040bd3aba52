''' <summary>
''' Checks that the application entry point opens the main form with its title. Also checks that
''' closing the form saves its location and the exclude list under a per-user registry key, which
''' the next shown form reads back.
''' </summary>
Public Class MainFormTests

    <Fact>
    Sub StartOpensMainFormTitledWithTitleAndVersion()
        Dim title As String = Nothing
        WhileOpen(Of frmMain)(Sub() ascii2binary.My.MyApplication.Main(New String() {}), Sub(f) title = f.Text)
        Assert.Equal("Ascii 2 Binary Version 1.0.0", title)
    End Sub

    <Fact>
    Sub ClosingStoresPositionAndExcludesForTheNextStart()
        Dim key As String = New clsCommon().strRegPath
        ' The false argument means no error if the key is absent, so the test starts with nothing
        ' stored.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(key, False)
        Dim f As frmMain = ShownMain()
        clsCommon.arrExcludes.Clear()
        clsCommon.arrExcludes.Add("*.bak")
        f.Location = New Drawing.Point(123, 45)
        f.Close()

        ' Clearing the list here means *.bak can only come back from the registry.
        clsCommon.arrExcludes.Clear()
        f = ShownMain()
        Assert.Equal(New Drawing.Point(123, 45), f.Location)
        Assert.Contains("*.bak", clsCommon.arrExcludes.Cast(Of String)())
        Assert.Equal(123, Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key).GetValue("Left"))
        f.Close()
    End Sub
End Class
