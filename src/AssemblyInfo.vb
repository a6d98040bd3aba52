Public Class AssemblyInfo
    ' Purpose : Provides convenient access to the AssemblyInfo
    '           stored in Assembly Properties ( My Project -> Assembly Information )
    Private myType As Type

    Public Sub New()
        myType = GetType(frmMain)
    End Sub

    Public ReadOnly Property AsmName() As String
        ' Purpose : Return the assembly module name
        Get
            ' GetName.Name = myProject = MyAssembly
            Return myType.Assembly.GetName.Name
        End Get
    End Property
    Public ReadOnly Property AsmFQName() As String
        ' Purpose : Returns fully qualified name of this assembly
        Get
            ' = myProject.MyAssembly
            Return myType.Assembly.GetName.FullName
        End Get
    End Property
    Public ReadOnly Property CodeBase() As String
        ' Purpose : Returns Code Base of this assembly
        Get
            ' = file:  URL + myProject.MyAssembly + .EXE
            Return myType.Assembly.CodeBase
        End Get
    End Property
    Public ReadOnly Property Copyright() As String
        ' Purpose : Retrieves value for AssemblyCopyright
        Get
            Dim aType As Type = GetType(System.Reflection.AssemblyCopyrightAttribute)
            Dim attributes() As Object = myType.Assembly.GetCustomAttributes(aType, False)
            Dim ACAtt As System.Reflection.AssemblyCopyrightAttribute
            ' should be dimed in order to get property
            ACAtt = CType(attributes(0), System.Reflection.AssemblyCopyrightAttribute)
            Return ACAtt.Copyright
            ' = myProject.Copyright
        End Get
    End Property
    Public ReadOnly Property Company() As String
        ' Purpose : Retrieves value for AssemblyCompany
        Get
            Dim aType As Type = GetType(System.Reflection.AssemblyCompanyAttribute)
            Dim attributes() As Object = myType.Assembly.GetCustomAttributes(aType, False)
            Dim ACAtt As System.Reflection.AssemblyCompanyAttribute
            ' same as above
            ACAtt = CType(attributes(0), System.Reflection.AssemblyCompanyAttribute)
            Return ACAtt.Company
        End Get
    End Property
    Public ReadOnly Property Description() As String
        ' Purpose : Retrieves value for AssemblyDescription
        Get
            Dim aType As Type = GetType(System.Reflection.AssemblyDescriptionAttribute)
            Dim attributes() As Object = myType.Assembly.GetCustomAttributes(aType, False)
            Dim ACAtt As System.Reflection.AssemblyDescriptionAttribute
            ' same as above
            ACAtt = CType(attributes(0), System.Reflection.AssemblyDescriptionAttribute)
            Return ACAtt.Description
        End Get
    End Property
    Public ReadOnly Property Product() As String
        ' Purpose : Retrieves value for AssemblyProduct
        Get
            Dim aType As Type = GetType(System.Reflection.AssemblyProductAttribute)
            Dim attributes() As Object = myType.Assembly.GetCustomAttributes(aType, False)
            Dim ACAtt As System.Reflection.AssemblyProductAttribute
            ' same as above
            ACAtt = CType(attributes(0), System.Reflection.AssemblyProductAttribute)
            Return ACAtt.Product
        End Get
    End Property
    Public ReadOnly Property Title() As String
        ' Purpose : Retrieves value for AssemblyTitle
        Get
            Dim aType As Type = GetType(System.Reflection.AssemblyTitleAttribute)
            Dim attributes() As Object = myType.Assembly.GetCustomAttributes(aType, False)
            Dim ACAtt As System.Reflection.AssemblyTitleAttribute
            ' same as above
            ACAtt = CType(attributes(0), System.Reflection.AssemblyTitleAttribute)
            Return ACAtt.Title
        End Get
    End Property
    Public ReadOnly Property Version() As String
        ' Purpose : Retrieves value for Assembly Version
        Get
            Return myType.Assembly.GetName.Version.ToString
        End Get
    End Property
End Class
