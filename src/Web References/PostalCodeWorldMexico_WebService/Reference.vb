'------------------------------------------------------------------------------
' The client proxy of the postal code web service, in the form the designer of a web reference
' gives it. Its Url is read from App.config.
'------------------------------------------------------------------------------

Namespace PostalCodeWorldMexico_WebService

    <System.Web.Services.WebServiceBinding(Name:="PostalCodeWorldMexico_WebServiceSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class PostalCodeWorldMexico_WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ' Read before the first MyBase.New(): Mono's SoapHttpClientProtocol puts a configuration
        ' system of its own in place, which does not always read App.config.
        Private Shared ReadOnly ServiceUrl As String = System.Configuration.ConfigurationManager.AppSettings("PostalCodeWorldMexicoDesktop.PostalCodeWorldMexico_WebService.PostalCodeWorldMexico_WebService")

        ''' <summary>
        ''' Each new proxy takes the URL that the shared field read once from App.config, so editing
        ''' the file while the program runs changes nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Set after MyBase.New(), so the base constructor's own setup cannot replace it.
            Me.Url = ServiceUrl
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/PostalCodeWorld_Mexico", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function PostalCodeWorld_Mexico(ByVal PostalCode As String, ByVal LicenseKey As String) As POSTALCODEWORLD_MEXICO
            ' In the wrapped style the arguments go out as PostalCode and LicenseKey child
            ' elements, named after the parameters, inside a PostalCodeWorld_Mexico element; the
            ' service finds the key by that element name.
            Dim results() As Object = Me.Invoke("PostalCodeWorld_Mexico", New Object() {PostalCode, LicenseKey})
            ' results(0) is the deserialized PostalCodeWorld_MexicoResult; a SOAP fault throws
            ' instead of returning, so callers must catch exceptions.
            Return CType(results(0), POSTALCODEWORLD_MEXICO)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/FreeLicense_Mexico", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FreeLicense_Mexico(ByVal Email As String) As String
            ' A fault here surfaces as an exception whose message is the fault's faultstring,
            ' which is what frmFreeLicense shows after "FreeLicense-".
            Dim results() As Object = Me.Invoke("FreeLicense_Mexico", New Object() {Email})
            Return CType(results(0), String)
        End Function

    End Class

    ''' <summary>
    ''' Fields are filled from the result's child elements of the same name; any element the
    ''' response leaves out leaves its field Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://tempuri.org/")> _
    Public Class POSTALCODEWORLD_MEXICO
        Public POSTAL_CODE As String
        Public STATE_NAME As String
        Public CITY_NAME As String
        Public COLONY_NAME As String
        Public STATE_ABBR As String
        ''' <summary>
        ''' Kept as text, so a count such as "0" is shown exactly as the service sent it.
        ''' </summary>
        Public CREDITSAVAILABLE As String
        Public TIME_ZONE As String
        Public LONGITUDE As String
        Public LATITUDE As String
        Public OLD_AREA_CODE As String
        Public NEW_AREA_CODE As String
        Public DAY_LIGHT_SAVING As String
        Public MESSAGE As String
    End Class

End Namespace
