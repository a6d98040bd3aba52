''' <summary>
''' Drives the main form's two conversion buttons against files written under a fresh temporary
''' folder, then checks the output files and the status panel text. xUnit builds a new instance for
''' each test and calls Dispose after it, so each test gets its own folder and its own shown form.
''' Each test sets the file or folder box first, then clicks, then reads the results. The shared
''' exclude list is cleared at construction because every instance sees the same list.
''' </summary>
Public Class ConvertTests
    Implements IDisposable

    ''' <summary>
    ''' A new GUID for each instance keeps tests from seeing each other's files.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
    Private ReadOnly main As frmMain = ShownMain()

    Public Sub New()
        ' arrExcludes is shared through the class name, so a pattern added by an earlier test
        ' would otherwise skip files here.
        clsCommon.arrExcludes.Clear()
    End Sub

    ''' <summary>
    ''' This creates any missing parent folders. It returns the full path, which tests put straight
    ''' into the file box or the log assertion.
    ''' </summary>
    Private Function Write(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(root, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    Private Function Read(ByVal name As String) As String
        Return IO.File.ReadAllText(Path.Combine(root, name))
    End Function

    Private ReadOnly Property Status() As String
        Get
            ' This is the second panel, which holds the counts summary after a run.
            Return main.sbMain.Panels(1).Text
        End Get
    End Property

    <Fact>
    Sub ConvertToBinaryWritesCrLineEndsIntoBinFolder()
        main.txtFile.Text = Write("dir/name.txt", "one" & vbCrLf & "two" & vbLf)
        main.btnA2B.PerformClick()
        ' The output goes to a sibling folder named after the input folder plus "_bin", under the
        ' same file name. Both CRLF and a bare LF become CR.
        Assert.Equal("one" & vbCr & "two" & vbCr, Read("dir_bin/name.txt"))
    End Sub

    <Fact>
    Sub ConvertToAsciiWritesCrLfLineEnds()
        main.txtFile.Text = Write("dir/name.txt", "one" & vbCr & "two" & vbLf)
        main.btnB2A.PerformClick()
        ' Binary-to-ASCII also writes into dir_bin. A bare CR and a bare LF each become CRLF.
        Assert.Equal("one" & vbCrLf & "two" & vbCrLf, Read("dir_bin/name.txt"))
    End Sub

    <Fact>
    Sub OverwriteConvertsTheFileInPlace()
        main.txtFile.Text = Write("dir/name.txt", "one" & vbCrLf & "two")
        main.chkOverwrite.Checked = True
        main.btnA2B.PerformClick()
        Assert.Equal("one" & vbCr & "two" & vbCr, Read("dir/name.txt"))
        ' With overwrite on, no dir_bin folder is created and no working files are left beside the
        ' source.
        Assert.Equal(New String() {Path.Combine(root, "dir")}, Directory.GetDirectories(root))
        Assert.Equal(New String() {Path.Combine(root, "dir", "name.txt")}, Directory.GetFiles(Path.Combine(root, "dir")))

        ' A file with no extension is also converted in place.
        main.txtFile.Text = Write("dir/NOTES", "n" & vbCrLf)
        main.btnA2B.PerformClick()
        Assert.Equal("n" & vbCr, Read("dir/NOTES"))

        ' With a stale name.tmp already beside it, the in-place run is expected to leave name.txt
        ' with its CR ends rather than write CRLF.
        Write("dir/name.tmp", "stale")
        main.txtFile.Text = Path.Combine(root, "dir", "name.txt")
        main.btnB2A.PerformClick()
        Assert.Equal("one" & vbCr & "two" & vbCr, Read("dir/name.txt"))
    End Sub

    <Fact>
    Sub FolderIsConvertedIntoTheSameTreeUnderBinFolder()
        Write("dir/a.txt", "a" & vbCrLf)
        Write("dir/sub/b.txt", "b" & vbCrLf)
        Write("dir/sub/README", "r" & vbCrLf)
        main.txtFolder.Text = Path.Combine(root, "dir")
        main.btnA2B.PerformClick()
        Assert.Equal("a" & vbCr, Read("dir_bin/a.txt"))
        Assert.Equal("b" & vbCr, Read("dir_bin/sub/b.txt"))
        Assert.Equal("r" & vbCr, Read("dir_bin/sub/README"))
        ' The summary counts converted, skipped and failed files. Here all three files are
        ' counted, including the one with no extension.
        Assert.Equal("3 file(s) converted successfully, 0 file(s) skipped, 0 file convert error(s)", Status)
    End Sub

    <Fact>
    Sub ExcludedExtensionIsCopiedUnchangedAndSkipped()
        ' The first click happens while the box is empty and must add nothing, since the list
        ' afterwards holds only *.log.
        WhileOpen(Of frmIncExc)(AddressOf main.btnIncExc.PerformClick,
                                Sub(d)
                                    d.btnExclude.PerformClick()
                                    d.txtExclude.Text = "*.log"
                                    d.btnExclude.PerformClick()
                                End Sub)
        Assert.Equal(New Object() {"*.log"}, clsCommon.arrExcludes.ToArray())
        Write("dir/a.txt", "a" & vbCrLf)
        ' The upper-case ".LOG" still matches "*.log". It is copied with its CRLF kept and is
        ' counted as skipped, not converted.
        Write("dir/x.LOG", "x" & vbCrLf)
        main.txtFolder.Text = Path.Combine(root, "dir")
        main.btnA2B.PerformClick()
        Assert.Equal("x" & vbCrLf, Read("dir_bin/x.LOG"))
        Assert.Equal("1 file(s) converted successfully, 1 file(s) skipped, 0 file convert error(s)", Status)
    End Sub

    <Fact>
    Sub FileThatCannotBeConvertedIsCountedAndTheRunGoesOn()
        Write("dir/a.txt", "a" & vbCrLf)
        Write("dir/b.txt", "b" & vbCrLf)
        ' An output that already exists makes a.txt fail. It keeps "old", and b.txt is still
        ' converted.
        Write("dir_bin/a.txt", "old")
        main.txtFolder.Text = Path.Combine(root, "dir")
        main.btnB2A.PerformClick()
        Assert.Equal("old", Read("dir_bin/a.txt"))
        Assert.Equal("b" & vbCrLf, Read("dir_bin/b.txt"))
        Assert.Equal("1 file(s) converted successfully, 0 file(s) skipped, 1 file convert error(s)", Status)
    End Sub

    <Fact>
    Sub ShowLogListsEachFileUnderItsHeading()
        clsCommon.arrExcludes.Add("*.log")
        Dim converted As String = Write("dir/a.txt", "a")
        Dim failed As String = Write("dir/b.txt", "b")
        Dim skipped As String = Write("dir/x.log", "x")
        ' The existing output makes b.txt the failed file.
        Write("dir_bin/b.txt", "old")
        main.txtFolder.Text = Path.Combine(root, "dir")
        main.btnA2B.PerformClick()
        Dim log As String = Nothing
        WhileOpen(Of frmLog)(AddressOf main.btnLog.PerformClick, Sub(l) log = l.txtLog.Text)
        ' Each heading holds its count, then one full path per line, then blank lines. The date
        ' line follows the three sections.
        Assert.StartsWith("Converted 1 files" & vbCrLf & converted & vbCrLf & vbCrLf & vbCrLf &
                          "Skipped 1 files" & vbCrLf & skipped & vbCrLf & vbCrLf & vbCrLf &
                          "1 convert errors" & vbCrLf & failed & vbCrLf & vbCrLf & vbCrLf &
                          Now.ToLongDateString() & " @ ", log)
    End Sub

    ''' <summary>
    ''' Closing the form before deleting the folder keeps the form from still referring to files
    ''' inside root.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
        If Directory.Exists(root) Then Directory.Delete(root, True)
    End Sub
End Class
