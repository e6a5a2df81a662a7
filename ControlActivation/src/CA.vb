Namespace CA

    ''' <summary>
    ''' Client of the licence web service ControlActivation.asmx on the licensing host (modVar.oCA
    ''' sets Url from clsProductActivation.WebServiceURL): registration check, registration form
    ''' definition and combo lists, user-name check, registration with activation, and registration
    ''' with an existing account. Every argument and every answer is text made by
    ''' clsProductActivation.Encrypt.
    ''' </summary>
    <System.Web.Services.WebServiceBinding(Name:="ControlActivationSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class ControlActivation
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Answers REGISTERED, ALLOWED or FORCED (or anything else: no registration step) for a
        ''' licence number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/CheckRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CheckRegistration(ByVal sLicenseCode As String) As String
            Return CType(Me.Invoke("CheckRegistration", New Object() {sLicenseCode})(0), String)
        End Function

        ''' <summary>
        ''' The registration form for a licence number and language: a DataSet written as XML with
        ''' its schema, one row per field.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/GetRegDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetRegDefinition(ByVal sLicenseCode As String, ByVal sLanguage As String) As String
            Return CType(Me.Invoke("GetRegDefinition", New Object() {sLicenseCode, sLanguage})(0), String)
        End Function

        ''' <summary>
        ''' The items of a combo box field: XML elements with Text and Value attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/GetComboData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetComboData(ByVal sOptions As String) As String
            Return CType(Me.Invoke("GetComboData", New Object() {sOptions})(0), String)
        End Function

        ''' <summary>
        ''' YES when the user name is already taken.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/CheckUserName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CheckUserName(ByVal sUserName As String) As String
            Return CType(Me.Invoke("CheckUserName", New Object() {sUserName})(0), String)
        End Function

        ''' <summary>
        ''' Registers the filled-in form (sRegDefinition) for the installation ID, licence number and
        ''' computer ID joined in sLicense.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/RegActivate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RegActivate(ByVal sRegDefinition As String, ByVal sLicense As String) As String
            Return CType(Me.Invoke("RegActivate", New Object() {sRegDefinition, sLicense})(0), String)
        End Function

        ''' <summary>
        ''' Registers a licence number with an existing account: OKAY, INVALID or ERROR.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/RegisterExisting", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RegisterExisting(ByVal sUser As String, ByVal sPassword As String, ByVal sLicense As String) As String
            Return CType(Me.Invoke("RegisterExisting", New Object() {sUser, sPassword, sLicense})(0), String)
        End Function

    End Class

End Namespace
