''' <summary>
''' Fixed product and vendor details shared across the application; every member is read-only.
''' </summary>
Public Class SoftwareInfo
    ''' <summary>
    ''' Every member is Shared and computes or returns its value on each get, so callers need no
    ''' instance and nothing is stored between calls.
    ''' </summary>
    Public Shared ReadOnly Property MyBuyNowLink As String
        Get
            Return "https://checkout.bluesnap.com/buynow/checkout?skuYOUR_SKU_ID&storeid=YOUR_STORE_ID"
        End Get
    End Property
    ''' <summary>
    ''' The link and mail properties return fixed literals, so changing any of them means editing
    ''' this class and rebuilding.
    ''' </summary>
    Public Shared ReadOnly Property CompanyURL As String
        Get
            Return "http://www.vendor.example"
        End Get
    End Property
    Public Shared ReadOnly Property ContactMail As String
        Get
            Return "contact@vendor.example"
        End Get
    End Property
    Public Shared ReadOnly Property SupportMail As String
        Get
            Return "support@vendor.example"
        End Get
    End Property
    Public Shared ReadOnly Property SuggestionMail As String
        Get
            Return "suggestion@vendor.example"
        End Get
    End Property
    Public Shared ReadOnly Property ProductVersion As String
        Get
            ' GetExecutingAssembly gives the assembly that contains this class, which is not
            ' necessarily the program's entry assembly.
            Dim currentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Return "v" & currentAssembly.GetName.Version.ToString(3)
        End Get
    End Property
    Public Shared ReadOnly Property MyCopyright() As String
        Get
            ' Read from the application's assembly attributes at each call.
            Return My.Application.Info.Copyright.ToString
        End Get
    End Property
    ''' <summary>
    ''' Like MyCopyright, this and the next two properties read the assembly attributes through
    ''' My.Application.Info on each call.
    ''' </summary>
    Public Shared ReadOnly Property CompanyName() As String
        Get
            Return My.Application.Info.CompanyName.ToString
        End Get
    End Property
    Public Shared ReadOnly Property MyDescription() As String
        Get
            Return My.Application.Info.Description.ToString
        End Get
    End Property
    Public Shared ReadOnly Property ProductName() As String
        Get
            Return My.Application.Info.ProductName.ToString
        End Get
    End Property
End Class
