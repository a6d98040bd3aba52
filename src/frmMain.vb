''' <summary>
''' Converts the line endings of a chosen text file, or of every file in a folder tree, writing each
''' line with either CR LF or a lone CR depending on which convert button started the run. The
''' button handlers reset the shared counters and lists, then convertFileChoice picks single-file or
''' folder mode. Folder mode walks the tree through ProcessDirectory, and both modes hand each file
''' to ConvertFile. Output goes to a parallel folder named with a "_bin" suffix, or replaces the
''' original for a single file with overwrite checked.
''' </summary>
Public Class frmMain
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private C As New clsCommon
    Private FormSettings As New clsFormSettingStore(C.strRegPath, Me.Name)

    ''' <summary>
    ''' Path state shared across the recursion: strNewRoot is the output root, intOrgLength the
    ''' length of the source root, and strNewCurrent the output folder for the directory now being
    ''' processed.
    ''' </summary>
    Dim strNewCurrent As String
    Dim strNewRoot As String
    Dim strDirExtention As String
    Dim intNewCurrent As Integer
    Dim intOrgLength As Integer
    Dim blnASCII As Boolean

    ''' <summary>
    ''' Run totals for converted files, files copied unchanged because their extension is excluded,
    ''' and failed files; resetCounters zeroes them before each run.
    ''' </summary>
    Dim ok As Integer
    Dim sp As Integer
    Dim er As Integer

    Dim conv As String
    Dim skip As String
    Dim err As String

    ''' <summary>
    ''' Appends the path to the list matching strResult ("conv", "skip" or "err"), ignoring any
    ''' other value, and returns the path unchanged for display.
    ''' </summary>
    Private Function convertLog(ByVal strFile As String, ByVal strResult As String) As String

        If strResult = "conv" Then
            conv = conv & strFile & ControlChars.NewLine
        ElseIf strResult = "skip" Then
            skip = skip & strFile & ControlChars.NewLine
        ElseIf strResult = "err" Then
            err = err & strFile & ControlChars.NewLine
        End If
        Return strFile

    End Function

    Private Function ConvertFile(ByVal strInFile As String, ByVal strOutFile As String) As String

        Try
            ' Overwrite mode writes a temporary file beside the source, so the output folder is
            ' needed only otherwise.
            If Not chkOverwrite.Checked Then
                If IO.Directory.Exists(strNewCurrent) = False Then
                    IO.Directory.CreateDirectory(strNewCurrent)
                End If
            End If


            ' WHAT kind of file ?
            Dim strExt As String = IO.Path.GetExtension(strInFile)
            ' Patterns are compared as "*" plus the extension, ignoring case, so "a.BIN" gives
            ' "*.bin". A match is copied as is; File.Copy throws if the target exists, which
            ' counts as an error, not a skip.
            For Each strExcExt As String In clsCommon.arrExcludes
                If strExcExt.ToLower = ("*" & strExt).ToLower Then
                    IO.File.Copy(strInFile, strOutFile)
                    sp = sp + 1
                    convertLog(strInFile, "skip")
                    Me.sbMain.Panels(1).Text = ok.ToString + " file(s) converted successfully, " + sp.ToString + " file(s) skipped, " + Me.er.ToString + " file convert error(s)"
                    Exit Function
                End If
            Next

            ' CreateNew throws if the output already exists, so an existing file is counted as an
            ' error rather than replaced.
            Using objRead As New IO.StreamReader(strInFile), fs As New IO.FileStream(strOutFile, IO.FileMode.CreateNew, IO.FileAccess.Write), objWrite As New IO.StreamWriter(fs)
                ' ReadLine strips any CR, LF or CR LF ending, so every line is rewritten with the
                ' one ending chosen for this run, including a last line that had none.
                Do While objRead.Peek <> -1
                    If blnASCII = True Then
                        objWrite.Write(objRead.ReadLine() + ControlChars.NewLine)
                    Else
                        objWrite.Write(objRead.ReadLine() + ControlChars.Cr)
                    End If
                Loop
            End Using
            ok = ok + 1
            Me.convertLog(strInFile, "conv")
        Catch ex As Exception
            er = er + 1
            Me.convertLog(strInFile, "err")
        End Try
        Me.sbMain.Panels(1).Text = ok.ToString + " file(s) converted successfully, " + sp.ToString + " file(s) skipped, " + Me.er.ToString + " file convert error(s)"
        Return strInFile

    End Function

    ''' <summary>
    ''' Converts the files here before recursing, because the subdirectory loop overwrites
    ''' strNewCurrent and never restores it.
    ''' </summary>
    Public Sub ProcessDirectory(ByVal targetDirectory As String)
        Dim strFile As String
        Dim fileEntries As String() = IO.Directory.GetFiles(targetDirectory)
        For Each strFile In fileEntries
            ' Keeps the file name and places it in the current output folder, e.g. "C:\data\a.txt"
            ' becomes "C:\data_bin\a.txt".
            Dim intSlash As Integer = strFile.LastIndexOf(IO.Path.DirectorySeparatorChar)
            Dim upperSize As Integer = strFile.Length
            Dim strNewFile As String = strNewCurrent & IO.Path.DirectorySeparatorChar & strFile.Substring(intSlash + 1, upperSize - intSlash - 1)
            lblProcess.Text = Me.ConvertFile(strFile, strNewFile)
        Next
        Dim strDir As String
        Dim subdirectoryEntries As String() = IO.Directory.GetDirectories(targetDirectory)
        For Each strDir In subdirectoryEntries
            intNewCurrent = strDir.Length
            ' With source root "C:\data" (length 7) and subdirectory "C:\data\x\y", the tail is
            ' "\x\y" and strNewCurrent becomes "C:\data_bin\x\y".
            strDirExtention = strDir.Substring(intOrgLength, intNewCurrent - intOrgLength)
            strNewCurrent = strNewRoot + strDirExtention
            Me.ProcessDirectory(strDir)
        Next
    End Sub

    ''' <summary>
    ''' With both boxes empty this only opens a picker and returns, so the user must press convert
    ''' again. With both filled, Yes converts the file and No the folder.
    ''' </summary>
    Private Sub convertFileChoice(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim intAns As DialogResult
        If txtFile.Text = "" And txtFolder.Text = "" Then
            intAns = MessageBox.Show("Convert a single file ?", "Convert File ?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intAns = DialogResult.Yes Then
                btnFile_Click(sender, e)
            ElseIf intAns = DialogResult.No Then
                btnFolder_Click(sender, e)
            End If
            Exit Sub
        ElseIf txtFile.Text <> "" And txtFolder.Text <> "" Then
            intAns = MessageBox.Show("Convert the single file ?", "Convert File ?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If intAns = DialogResult.Cancel Then
                Exit Sub
            ElseIf intAns = DialogResult.No Then
                GoTo AllFiles
            End If
        ElseIf txtFile.Text <> "" Then
        ElseIf txtFolder.Text <> "" Then
            GoTo AllFiles
        Else
            Exit Sub
        End If

        Dim intSlash As Integer
        Dim NewStringUpperSize As Integer
        Dim strNewFile As String

        If chkOverwrite.Checked = True Then
            ' The original is replaced only if no error was counted in this run. For an excluded
            ' extension the .tmp file is a plain copy.
            Dim strTmpFile As String = IO.Path.ChangeExtension(txtFile.Text, ".tmp")
            strNewFile = txtFile.Text
            lblProcess.Text = "Processing : " + Me.ConvertFile(txtFile.Text, strTmpFile)
            If er = 0 Then
                IO.File.Delete(txtFile.Text)
                IO.File.Move(strTmpFile, strNewFile)
            End If
            Exit Sub
        Else
            ' "C:\docs\a.txt" gives output folder "C:\docs_bin" and output file
            ' "C:\docs_bin\a.txt".
            intSlash = txtFile.Text.LastIndexOf(IO.Path.DirectorySeparatorChar)
            NewStringUpperSize = txtFile.Text.Length
            strNewCurrent = txtFile.Text.Substring(0, intSlash) + "_bin"
            strNewFile = strNewCurrent & IO.Path.DirectorySeparatorChar & txtFile.Text.Substring(intSlash + 1, NewStringUpperSize - intSlash - 1)
            lblProcess.Text = "Processing : " + Me.ConvertFile(txtFile.Text, strNewFile)
            Exit Sub
        End If

AllFiles:

        If txtFolder.Text = "" Then Exit Sub
        ' Folder mode never converts in place. Clearing the box makes ConvertFile create each
        ' output folder.
        chkOverwrite.Checked = False
        strNewRoot = txtFolder.Text + "_bin"
        ' Trimming a trailing separator makes each tail computed in ProcessDirectory begin with a
        ' separator.
        intOrgLength = txtFolder.Text.TrimEnd(IO.Path.DirectorySeparatorChar).Length
        strNewCurrent = strNewRoot
        Me.ProcessDirectory(txtFolder.Text)

    End Sub

    Private Sub resetCounters()

        ok = 0
        sp = 0
        er = 0
        conv = ""
        err = ""
        skip = ""

    End Sub

#Region " btn Click Events "


    Private Sub btnFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFile.Click

        With New OpenFileDialog
            .ShowDialog()
            txtFile.Text = .FileName
            .Dispose()
        End With
        txtFolder.Text = ""

    End Sub

    Private Sub btnFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFolder.Click

        With New FolderBrowserDialog
            .ShowNewFolderButton = False
            .ShowDialog()
            txtFolder.Text = .SelectedPath
            .Dispose()
        End With
        txtFile.Text = ""

    End Sub

    Private Sub btnB2A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnB2A.Click

        blnASCII = True 'Boolean used in convert file funtion
        ' Resetting on every run means the log covers only the latest conversion.
        Call Me.resetCounters()
        Me.convertFileChoice(sender, e)

    End Sub

    Private Sub btnA2B_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnA2B.Click


        blnASCII = False 'Boolean used in convert file funtion
        Call Me.resetCounters()
        Me.convertFileChoice(sender, e)

    End Sub

    Private Sub btnIncExc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIncExc.Click

        With New frmIncExc
            .ShowDialog()
            .Dispose()
        End With

    End Sub

    Private Sub btnLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLog.Click

        With New frmLog
            ' Builds the report from the latest run's totals and lists, stamped with the time the
            ' log is opened.
            .txtLog.Text = "Converted " + Me.ok.ToString() + " files" + ControlChars.NewLine + conv + ControlChars.NewLine + ControlChars.NewLine
            .txtLog.Text = .txtLog.Text + "Skipped " + Me.sp.ToString() + " files" + ControlChars.NewLine + skip + ControlChars.NewLine + ControlChars.NewLine
            .txtLog.Text = .txtLog.Text + Me.er.ToString() + " convert errors" + ControlChars.NewLine + err + ControlChars.NewLine + ControlChars.NewLine
            .txtLog.Text = .txtLog.Text + Now().ToLongDateString + " @ " + Now().ToLongTimeString
            .ShowDialog()
            .Dispose()
        End With

    End Sub

#End Region

#Region " Form Events "


    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = C.ainfo.Title & " Version " & C.strMajorVersion & "." & C.strMinorVersion

        FormSettings.ApplySettings(Me)

    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        FormSettings.SaveSettings(Me)

    End Sub

#End Region

End Class
