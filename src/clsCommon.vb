''' <summary>
''' Splits the assembly version into major and minor strings, builds a registry path from the
''' assembly title, and holds include and exclude lists shared by every instance.
''' </summary>
Public Class clsCommon
    Public ainfo As New AssemblyInfo()
    Public verLen As Integer = ainfo.Version.Length
    Public strMajorVersion As String = ainfo.Version.Substring(0, 1)
    ''' <summary>
    ''' Skips the first two characters and drops the last two, so "1.23.0" yields "23"; a version
    ''' shorter than four characters throws.
    ''' </summary>
    Public strMinorVersion As String = ainfo.Version.Substring(2, verLen - 4)

    Public Shared arrIncludes As New ArrayList
    Public Shared arrExcludes As New ArrayList

    Public strRegPath As String = "Software\BelderioSoftware\" & ainfo.Title & "\"
End Class
