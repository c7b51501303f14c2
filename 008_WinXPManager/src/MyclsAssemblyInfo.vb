Option Strict On
Imports System.Reflection


Public Class MyclsAssemblyInfo

  Private myType As Type

  Public Sub New()
    ' Every property describes the assembly that contains frmMain, not the calling assembly.
    myType = GetType(frmMain)
  End Sub

  Public ReadOnly Property BuyNowLink() As String
    Get
      Return "https://www.shop.example/order/buynow.asp?ProductID=6035"
    End Get
  End Property

  Public ReadOnly Property AsmName() As String
    Get
      Return myType.Assembly.GetName().Name.ToString()
    End Get
  End Property

  Public ReadOnly Property AsmFQName() As String
    Get
      ' The full name also carries version, culture and public key token.
      Return myType.Assembly.GetName().FullName.ToString()
    End Get
  End Property

  Public ReadOnly Property CodeBase() As String
    Get
      Return myType.Assembly.CodeBase
    End Get
  End Property

  Public ReadOnly Property Copyright() As String
    Get
      Dim attrType As Type = GetType(AssemblyCopyrightAttribute)
      Dim myAttribute As AssemblyCopyrightAttribute
      Dim myAttributes() As Object = myType.Assembly.GetCustomAttributes(attrType, False)
      ' Requires the assembly to declare this attribute; with none, the empty array makes index 0
      ' throw. The same holds for the other attribute properties.
      myAttribute = DirectCast(myAttributes(0), AssemblyCopyrightAttribute)
      Return myAttribute.Copyright
    End Get
  End Property

  Public ReadOnly Property Company() As String
    Get
      Dim attrType As Type = GetType(AssemblyCompanyAttribute)
      Dim myAttribute As AssemblyCompanyAttribute
      Dim myAttributes() As Object = myType.Assembly.GetCustomAttributes(attrType, False)
      myAttribute = DirectCast(myAttributes(0), AssemblyCompanyAttribute)
      Return myAttribute.Company
    End Get
  End Property

  Public ReadOnly Property Description() As String
    Get
      Dim attrType As Type = GetType(AssemblyDescriptionAttribute)
      Dim myAttribute As AssemblyDescriptionAttribute
      Dim myAttributes() As Object = myType.Assembly.GetCustomAttributes(attrType, False)
      myAttribute = DirectCast(myAttributes(0), AssemblyDescriptionAttribute)
      Return myAttribute.Description
    End Get
  End Property

  Public ReadOnly Property Product() As String
    Get
      Dim attrType As Type = GetType(AssemblyProductAttribute)
      Dim myAttribute As AssemblyProductAttribute
      Dim myAttributes() As Object = myType.Assembly.GetCustomAttributes(attrType, False)
      myAttribute = DirectCast(myAttributes(0), AssemblyProductAttribute)
      Return myAttribute.Product
    End Get
  End Property

  Public ReadOnly Property Title() As String
    Get
      Dim attrType As Type = GetType(AssemblyTitleAttribute)
      Dim myAttributes() As Object = myType.Assembly.GetCustomAttributes(attrType, False)
      Dim myAttribute As AssemblyTitleAttribute = DirectCast(myAttributes(0), AssemblyTitleAttribute)
      Return myAttribute.Title
    End Get
  End Property

  Public ReadOnly Property Version() As String
    Get
      If myType.Assembly.GetName.Version.Build = 0 Then
        Return "V" & myType.Assembly.GetName.Version.Major & "." & myType.Assembly.GetName.Version.Minor
      Else
        Return "V" & myType.Assembly.GetName.Version.Major & "." & myType.Assembly.GetName.Version.Minor & "." & myType.Assembly.GetName.Version.Build
      End If
    End Get
  End Property

End Class
