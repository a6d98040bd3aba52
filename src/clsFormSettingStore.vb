' Keeps a form's position and the shared include/exclude lists under a per-form key in the current
' user's registry. The constructor opens or creates that key, so it must run before SaveSettings
' or ApplySettings. The lists are stored as comma-joined strings.
Option Strict On
Option Explicit On


Imports Microsoft.Win32

Public Class clsFormSettingStore

#Region "Properties"

    Private _RegPath As String
    Public ReadOnly Property RegistryPath() As String
        Get
            Return _RegPath
        End Get
    End Property

    Private _FormName As String
    Public ReadOnly Property FormName() As String
        Get
            Return _FormName
        End Get
    End Property

#End Region

#Region "Methods"

    Sub New(ByVal registryPath As String, ByVal formName As String)
        '  would create
        '  "Software\BelderioSoftware\MeterX\frmMain"
        _RegPath = registryPath
        _FormName = formName
        ' The form name is appended directly, so registryPath needs a trailing backslash to make
        ' the form its own subkey.
        Key = Registry.CurrentUser.CreateSubKey(registryPath & Me.FormName)

    End Sub

    Dim Key As RegistryKey
    Dim C As clsCommon
    Dim strIncludes As String
    Dim strExcludes As String

    Public Sub SaveSettings(ByVal form As System.Windows.Forms.Form)
        ' stores current position and the include/exclude lists in Registry
        Key.SetValue("Left", form.Left)
        Key.SetValue("Top", form.Top)

        strIncludes = ""
        Dim s As String
        For Each s In clsCommon.arrIncludes
            ' Empty entries are skipped and each kept entry gets a trailing comma, so {"a","","b"}
            ' is stored as "a,b,".
            If s <> "" Then strIncludes &= s & ","
        Next
        strExcludes = ""
        For Each s In clsCommon.arrExcludes
            If s <> "" Then strExcludes &= s & ","
        Next

        Key.SetValue("Includes", strIncludes)
        Key.SetValue("Excludes", strExcludes)
    End Sub
    Public Sub ApplySettings(ByVal form As System.Windows.Forms.Form)
        form.Left = CInt(Key.GetValue("Left", form.Left))
        form.Top = CInt(Key.GetValue("Top", form.Top))
        strIncludes = CStr(Key.GetValue("Includes", ""))
        strExcludes = CStr(Key.GetValue("Excludes", ""))
        ' Splitting "a,b," gives "a","b","" and appends them to the existing list entries; the
        ' empty one is dropped again on the next save.
        clsCommon.arrIncludes.AddRange(strIncludes.Split(",".ToCharArray))
        clsCommon.arrExcludes.AddRange(strExcludes.Split(",".ToCharArray))
    End Sub

#End Region

End Class
