Public Class MyclsAssemblyInfo

    Dim myType As Type
    ReadOnly Property BuyNowLink() As String
        Get
            Return "http://secure.emetrix.com/order/product.asp?PID=101178445"
        End Get
    End Property

    Sub New()
        ' This Type is used to set the other variables
        ' This supposes that this class will be used in the main executable assembly of a project.
        ' If you create a DLL, use Type.GetType("class-for-any-class-of-the-dll-project") instead.
        myType = GetType(frmMain)
    End Sub

    ReadOnly Property AsmName() As String
        Get
            Return myType.Assembly.GetName.Name
        End Get
    End Property

    ReadOnly Property AsmFQName() As String
        Get
            Return myType.Assembly.GetName.FullName
        End Get
    End Property

    ReadOnly Property CodeBase() As String
        Get
            Return myType.Assembly.CodeBase
        End Get
    End Property

    ReadOnly Property Copyright() As String
        Get
            Dim myTypeAttributes As Object() = _
                          myType.Assembly.GetCustomAttributes( _
                          GetType(System.Reflection.AssemblyCopyrightAttribute), False)
            Dim myAssemblyCopyrightAttribute As System.Reflection. _
                          AssemblyCopyrightAttribute = _
                          CType(myTypeAttributes(0), _
                          System.Reflection.AssemblyCopyrightAttribute)
            Return myAssemblyCopyrightAttribute.Copyright
        End Get
    End Property

    ReadOnly Property Company() As String
        Get
            Dim myTypeAttributes As Object() = _
                          myType.Assembly.GetCustomAttributes( _
                          GetType(System.Reflection.AssemblyCompanyAttribute), False)
            Dim myAssemblyCompanyAttribute As System.Reflection. _
                          AssemblyCompanyAttribute = _
                          CType(myTypeAttributes(0), System.Reflection. _
                          AssemblyCompanyAttribute)
            Return myAssemblyCompanyAttribute.Company
        End Get
    End Property

    ReadOnly Property Description() As String
        Get
            Dim myTypeAttributes As Object() = _
                          myType.Assembly.GetCustomAttributes( _
                          GetType(System.Reflection. _
                          AssemblyDescriptionAttribute), False)
            Dim myAssemblyDescriptionAttribute As System.Reflection. _
                          AssemblyDescriptionAttribute = _
                          CType(myTypeAttributes(0), System.Reflection. _
                          AssemblyDescriptionAttribute)
            Return myAssemblyDescriptionAttribute.Description
        End Get
    End Property

    ReadOnly Property Product() As String
        Get
            Dim myTypeAttributes As Object() = _
                          myType.Assembly.GetCustomAttributes( _
                          GetType(System.Reflection. _
                          AssemblyProductAttribute), False)
            Dim myAssemblyProductAttribute As System.Reflection. _
                          AssemblyProductAttribute = _
                          CType(myTypeAttributes(0), System.Reflection. _
                          AssemblyProductAttribute)
            Return myAssemblyProductAttribute.Product
        End Get
    End Property

    ReadOnly Property Title() As String
        Get
            Dim myTypeAttributes As Object() = _
                          myType.Assembly.GetCustomAttributes( _
                          GetType(System.Reflection. _
                          AssemblyTitleAttribute), False)
            Dim myAssemblyTitleAttribute As System.Reflection. _
                          AssemblyTitleAttribute = _
                          CType(myTypeAttributes(0), System.Reflection. _
                          AssemblyTitleAttribute)
            Return myAssemblyTitleAttribute.Title
        End Get
    End Property

    ReadOnly Property Version() As String
        Get
            Return "V" & myType.Assembly.GetName.Version.Major & "." & _
                   myType.Assembly.GetName.Version.Minor & "." & _
                   myType.Assembly.GetName.Version.Build
        End Get
    End Property

End Class
