' Two SOAP clients for the SMS panel's web service, each taking its endpoint from the same
' My.Settings entry when constructed. OztekSmsWebService's three operations send their arguments
' in the declared order through SoapHttpClientProtocol.Invoke and return the first reply value as
' a string. LorrarioSmsWebService sets only the address and declares no operations.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace com.vatansms.panel

    ''' <summary>
    ''' Client of the SMS panel's SOAP web service (its address is in My.Settings): the member report of a sent
    ''' message, the account check and the sender-name check.
    ''' </summary>
    <WebServiceBinding(Name:="SmsWebServiceSoap", [Namespace]:="http://panel.vatansms.com/")> _
    Public Class OztekSmsWebService
        Inherits SoapHttpClientProtocol

        Public Sub New()
            ' Invoke posts to Url, so this must be set before any call; changing the setting moves
            ' every call.
            Url = My.Settings.BeldaZa_com_vatansms_panel_SmsWebService
        End Sub

        ''' <summary>
        ''' Invoke finds this attribute by the method name it is given, so the first argument to
        ''' Invoke must equal this method's name, and the action and namespaces must match the
        ''' service's contract.
        ''' </summary>
        <SoapDocumentMethod("http://panel.vatansms.com/RaporSorgula", RequestNamespace:="http://panel.vatansms.com/", ResponseNamespace:="http://panel.vatansms.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function RaporSorgula(ByVal musteriNo As String, ByVal kullaniciAdi As String, ByVal sifre As String, ByVal mesajId As String, ByVal numara As String) As String
            ' Invoke returns the reply values as an object array; element 0 is the operation's
            ' result.
            Return CStr(Invoke("RaporSorgula", New Object() {musteriNo, kullaniciAdi, sifre, mesajId, numara})(0))
        End Function

        <SoapDocumentMethod("http://panel.vatansms.com/UyeBilgisiSorgula", RequestNamespace:="http://panel.vatansms.com/", ResponseNamespace:="http://panel.vatansms.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function UyeBilgisiSorgula(ByVal musteriNo As String, ByVal kullaniciAdi As String, ByVal sifre As String) As String
            Return CStr(Invoke("UyeBilgisiSorgula", New Object() {musteriNo, kullaniciAdi, sifre})(0))
        End Function

        <SoapDocumentMethod("http://panel.vatansms.com/OrjinatorSorgula", RequestNamespace:="http://panel.vatansms.com/", ResponseNamespace:="http://panel.vatansms.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function OrjinatorSorgula(ByVal musteriNo As String, ByVal kullaniciAdi As String, ByVal sifre As String, ByVal orjinator As String) As String
            ' The parameter order here sets the order of the elements in the SOAP request.
            Return CStr(Invoke("OrjinatorSorgula", New Object() {musteriNo, kullaniciAdi, sifre, orjinator})(0))
        End Function
    End Class

    ''' <summary>
    ''' The panel's second service client; the forms that hold one call nothing on it.
    ''' </summary>
    <WebServiceBinding(Name:="SmsWebServiceSoap", [Namespace]:="http://panel.vatansms.com/")> _
    Public Class LorrarioSmsWebService
        Inherits SoapHttpClientProtocol

        Public Sub New()
            Url = My.Settings.BeldaZa_com_vatansms_panel_SmsWebService
        End Sub
    End Class
End Namespace
