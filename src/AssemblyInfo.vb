''' <summary>
''' The program's own title, description and version, read from its assembly for the About box.
''' </summary>
Public Class AssemblyInfo
    Private programAssembly As System.Reflection.Assembly = GetType(AssemblyInfo).Assembly

    Public ReadOnly Property Title() As String
        Get
            Return CType(Attribute.GetCustomAttribute(programAssembly, GetType(System.Reflection.AssemblyTitleAttribute)), System.Reflection.AssemblyTitleAttribute).Title
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return CType(Attribute.GetCustomAttribute(programAssembly, GetType(System.Reflection.AssemblyDescriptionAttribute)), System.Reflection.AssemblyDescriptionAttribute).Description
        End Get
    End Property

    Public ReadOnly Property Version() As Version
        Get
            Return programAssembly.GetName().Version
        End Get
    End Property
End Class
