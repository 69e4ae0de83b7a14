' Calls the remote SOAP operations of the valrevoSoap contract through a WCF ClientBase proxy.
' Each constructor chooses where the endpoint's binding and address come from. Each operation
' method passes its arguments unchanged to MyBase.Channel and returns the reply. The class keeps
' no state beyond what ClientBase holds. No method catches exceptions, so communication failures
' and service faults reach the caller directly.
Imports System.ServiceModel


Namespace ValrevoWebService
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line forwarding members.
    ''' Inheriting ClientBase and also implementing the contract lets an instance be used wherever
    ''' the valrevoSoap interface is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class valrevoSoapClient
        Inherits System.ServiceModel.ClientBase(Of SMS_Design.ValrevoWebService.valrevoSoap)
        Implements SMS_Design.ValrevoWebService.valrevoSoap
        
        ''' <summary>
        ''' Takes the endpoint for valrevoSoap from the application configuration file.
        ''' </summary>
        Public Sub New()
            ' With no arguments, the endpoint for the contract is resolved from the application
            ' configuration, so the configuration must define a matching client endpoint for
            ' construction to succeed.
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Picks the client endpoint element whose name matches endpointConfigurationName.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The binding comes from the named configuration entry, while remoteAddress replaces
            ' that entry's address and must parse as a valid URI.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Does not read the configuration file at all; binding and address are both supplied
            ' in code.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function HelloWorld() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.HelloWorld
            ' Channel is created by ClientBase when first used. Each call is a synchronous request
            ' that blocks until the reply arrives or the binding's timeout expires.
            Return MyBase.Channel.HelloWorld
        End Function
        
        Public Function Valrevo_version() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.Valrevo_version
            Return MyBase.Channel.Valrevo_version
        End Function
        
        Public Function Valrevo_version_2_0() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.Valrevo_version_2_0
            Return MyBase.Channel.Valrevo_version_2_0
        End Function
        
        Public Function Valrevo_isActivo() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.Valrevo_isActivo
            Return MyBase.Channel.Valrevo_isActivo
        End Function
        
        Public Function Valrevo_isMsgActivo() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.Valrevo_isMsgActivo
            Return MyBase.Channel.Valrevo_isMsgActivo
        End Function
        
        Public Function Valrevo_mensagem() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.Valrevo_mensagem
            Return MyBase.Channel.Valrevo_mensagem
        End Function
        
        Public Function UserAuth(ByVal token As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.UserAuth
            ' The token is passed through as an opaque string, and the client never inspects it.
            ' The password methods below work the same way.
            Return MyBase.Channel.UserAuth(token)
        End Function
        
        Public Function UserSetPassword(ByVal token As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.UserSetPassword
            Return MyBase.Channel.UserSetPassword(token)
        End Function
        
        Public Function UserChangePassword(ByVal token As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.UserChangePassword
            Return MyBase.Channel.UserChangePassword(token)
        End Function
        
        Public Function GetSaldo(ByVal idUser As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.GetSaldo
            ' Both the user id and the returned balance are plain strings, so any numeric parsing
            ' is left to the caller.
            Return MyBase.Channel.GetSaldo(idUser)
        End Function
        
        Public Function VerifyActualUserPassword(ByVal token As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.VerifyActualUserPassword
            Return MyBase.Channel.VerifyActualUserPassword(token)
        End Function
        
        Public Function GetHistorico(ByVal idUser As String) As System.Data.DataTable Implements SMS_Design.ValrevoWebService.valrevoSoap.GetHistorico
            ' The DataTable is rebuilt from the serialized reply, so changing it locally has no
            ' effect on the service.
            Return MyBase.Channel.GetHistorico(idUser)
        End Function
        
        Public Function SetSaldo(ByVal idUser As String, ByVal username As String, ByVal referencia As String, ByVal valor As String, ByVal totalSms As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.SetSaldo
            ' Amount and SMS count are sent as strings, so the caller decides their number
            ' formatting before calling.
            Return MyBase.Channel.SetSaldo(idUser, username, referencia, valor, totalSms)
        End Function
        
        Public Function enviar(ByVal token As String, ByVal telefone As String, ByVal nSms As String, ByVal remetente As String, ByVal mensagem As String, ByVal tipoMensagem As Integer) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.enviar
            ' tipoMensagem is the only integer parameter in the contract. Like every other
            ' argument, it is forwarded without validation.
            Return MyBase.Channel.enviar(token, telefone, nSms, remetente, mensagem, tipoMensagem)
        End Function
        
        Public Function CriarUser(ByVal token As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.CriarUser
            Return MyBase.Channel.CriarUser(token)
        End Function
        
        Public Function GetHistoricoCarregamentos(ByVal utilizador As String) As System.Data.DataTable Implements SMS_Design.ValrevoWebService.valrevoSoap.GetHistoricoCarregamentos
            Return MyBase.Channel.GetHistoricoCarregamentos(utilizador)
        End Function
        
        Public Function GetIFMB() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.GetIFMB
            Return MyBase.Channel.GetIFMB
        End Function
        
        Public Function getUserMsg(ByVal idUser As String) As System.Data.DataTable Implements SMS_Design.ValrevoWebService.valrevoSoap.getUserMsg
            Return MyBase.Channel.getUserMsg(idUser)
        End Function
        
        Public Sub setUserMsg(ByVal idUser As String, ByVal dtime As Date) Implements SMS_Design.ValrevoWebService.valrevoSoap.setUserMsg
            ' The only member that returns nothing; the Date value is serialized by the channel
            ' along with idUser.
            MyBase.Channel.setUserMsg(idUser, dtime)
        End Sub
        
        Public Function GetHistoricoMsg(ByVal idUser As String) As System.Data.DataTable Implements SMS_Design.ValrevoWebService.valrevoSoap.GetHistoricoMsg
            Return MyBase.Channel.GetHistoricoMsg(idUser)
        End Function
        
        Public Function GetTotalSmsChar() As String Implements SMS_Design.ValrevoWebService.valrevoSoap.GetTotalSmsChar
            Return MyBase.Channel.GetTotalSmsChar
        End Function
        
        Public Function GetListStrings() As String() Implements SMS_Design.ValrevoWebService.valrevoSoap.GetListStrings
            ' The string array comes straight from the reply, so its length and order are whatever
            ' the service sends.
            Return MyBase.Channel.GetListStrings
        End Function
        
        Public Function SetSugestao(ByVal idUser As String, ByVal username As String, ByVal sugestao As String) As String Implements SMS_Design.ValrevoWebService.valrevoSoap.SetSugestao
            ' Forwards the suggestion text together with both user identifiers and returns the
            ' service's string reply as is.
            Return MyBase.Channel.SetSugestao(idUser, username, sugestao)
        End Function
    End Class
End Namespace
