' Declares the WCF service contract a client channel uses to call a SOAP service. Each interface
' method becomes one remote operation, and the request is routed by the explicit Action URI on
' that method rather than by the method name. All operations use XmlSerializer formatting with
' faults supported. Arguments and results travel as XML, so plain strings, one Integer, one Date,
' string arrays and DataTables are the only shapes exchanged.
Namespace ValrevoWebService
    
    ''' <summary>
    ''' ConfigurationName is the contract name a client endpoint in the application configuration
    ''' must give; if they differ, the channel finds no endpoint for this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ValrevoWebService.valrevoSoap")>  _
    Public Interface valrevoSoap
        
        ''' <summary>
        ''' Every operation repeats the same pattern. SupportFaults lets SOAP faults from the
        ''' service reach the caller as fault exceptions. The Action string must match the service
        ''' exactly. Renaming the VB method leaves the wire action unchanged, while editing the
        ''' Action breaks the call. ReplyAction "*" leaves the reply's action unconstrained.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/HelloWorld", ReplyAction:="*")>  _
        Function HelloWorld() As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Valrevo_version", ReplyAction:="*")>  _
        Function Valrevo_version() As String
        
        ''' <summary>
        ''' A separate action from Valrevo_version, so the two calls are distinct operations even
        ''' though both take nothing and return a string.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Valrevo_version_2_0", ReplyAction:="*")>  _
        Function Valrevo_version_2_0() As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Valrevo_isActivo", ReplyAction:="*")>  _
        Function Valrevo_isActivo() As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Valrevo_isMsgActivo", ReplyAction:="*")>  _
        Function Valrevo_isMsgActivo() As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Valrevo_mensagem", ReplyAction:="*")>  _
        Function Valrevo_mensagem() As String
        
        ''' <summary>
        ''' UserAuth and the other token-based calls here each take one string. Whatever a token
        ''' holds is packed into that string by the caller; the contract gives it no structure.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UserAuth", ReplyAction:="*")>  _
        Function UserAuth(ByVal token As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UserSetPassword", ReplyAction:="*")>  _
        Function UserSetPassword(ByVal token As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/UserChangePassword", ReplyAction:="*")>  _
        Function UserChangePassword(ByVal token As String) As String
        
        ''' <summary>
        ''' idUser is typed as a string, so any numeric identifier must be converted by the caller.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetSaldo", ReplyAction:="*")>  _
        Function GetSaldo(ByVal idUser As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/VerifyActualUserPassword", ReplyAction:="*")>  _
        Function VerifyActualUserPassword(ByVal token As String) As String
        
        ''' <summary>
        ''' DataTable results are rebuilt on the client from the XML, schema and rows both.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetHistorico", ReplyAction:="*")>  _
        Function GetHistorico(ByVal idUser As String) As System.Data.DataTable
        
        ''' <summary>
        ''' All five values, amounts included, are strings. Caller and service must agree on number
        ''' formats, for example "12,50" versus "12.50" for the same amount.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SetSaldo", ReplyAction:="*")>  _
        Function SetSaldo(ByVal idUser As String, ByVal username As String, ByVal referencia As String, ByVal valor As String, ByVal totalSms As String) As String
        
        ''' <summary>
        ''' tipoMensagem is the only Integer parameter in the contract. nSms, telefone and the
        ''' others are sent as text.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/enviar", ReplyAction:="*")>  _
        Function enviar(ByVal token As String, ByVal telefone As String, ByVal nSms As String, ByVal remetente As String, ByVal mensagem As String, ByVal tipoMensagem As Integer) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CriarUser", ReplyAction:="*")>  _
        Function CriarUser(ByVal token As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetHistoricoCarregamentos", ReplyAction:="*")>  _
        Function GetHistoricoCarregamentos(ByVal utilizador As String) As System.Data.DataTable
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetIFMB", ReplyAction:="*")>  _
        Function GetIFMB() As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/getUserMsg", ReplyAction:="*")>  _
        Function getUserMsg(ByVal idUser As String) As System.Data.DataTable
        
        ''' <summary>
        ''' A Sub that is not marked one-way, so the caller still waits for the reply and still
        ''' receives faults. dtime is serialized as an XML date-time.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/setUserMsg", ReplyAction:="*")>  _
        Sub setUserMsg(ByVal idUser As String, ByVal dtime As Date)
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetHistoricoMsg", ReplyAction:="*")>  _
        Function GetHistoricoMsg(ByVal idUser As String) As System.Data.DataTable
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTotalSmsChar", ReplyAction:="*")>  _
        Function GetTotalSmsChar() As String
        
        ''' <summary>
        ''' The string array is sent as an XML array; the caller should allow for an empty array or
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetListStrings", ReplyAction:="*")>  _
        Function GetListStrings() As String()
        
        ''' <summary>
        ''' Takes user id, username and free text, all as strings, and returns a string.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SetSugestao", ReplyAction:="*")>  _
        Function SetSugestao(ByVal idUser As String, ByVal username As String, ByVal sugestao As String) As String
    End Interface
End Namespace
