' Wraps a remote SOAP web service in a client class so the program can send email, check logins,
' run queries that come back as DataSets, read and write history text, create hardlock files and
' upload files. Each remote operation has three entry points: a blocking method that calls Invoke,
' and a Begin/End pair that calls BeginInvoke and EndInvoke. Every method packs its arguments into
' an object array in the same order as its parameters, then casts the first element of the reply
' array to the declared return type. The only shared state is the connection settings inherited
' from SoapHttpClientProtocol, such as Url, which the constructor sets. An End method must receive
' the IAsyncResult returned by the matching Begin method.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReferenceTELSAREX

    ''' <summary>
    ''' The binding name and namespace here are the ones the per-method SOAP attributes below rely
    ''' on. Inheriting SoapHttpClientProtocol supplies the HTTP transport, XML serialization and the
    ''' Url, Timeout and Credentials settings. DebuggerStepThrough makes the debugger step over
    ''' these methods, so a breakpoint is needed to stop inside one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="consultasmasterSoap", [Namespace]:="http://tempuri.org/ServicoMaster/consultasmaster")>  _
    Public Class consultasmaster
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Every new instance starts pointed at a fixed endpoint. To reach another server, set Url
        ''' after construction and before the first call, because each call uses the value Url holds
        ''' at that moment.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "http://servicos.example/masterservice/consultasmaster.asmx"
        End Sub

        ''' <summary>
        ''' The action URI and the namespaces must match what the server expects, or the request is
        ''' rejected. With Literal use and Wrapped style, the parameters become child elements of a
        ''' wrapper element named after the operation. Each element takes its parameter's name, so
        ''' renaming a parameter changes the XML that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/EnviaEmail", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaEmail(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String) As Boolean
            ' Invoke finds the SOAP settings through the method name given here, so the string
            ' must match this method's name exactly. The array must list the arguments in
            ' parameter order. A fault returned by the server surfaces as a SoapException, and
            ' transport failures surface as WebException.
            Dim results() As Object = Me.Invoke("EnviaEmail", New Object() {Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo})
            ' Element 0 of the reply array holds the operation's return value. With Option Strict
            ' Off, CType converts it to Boolean.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Starts the same request without waiting and returns at once. The callback runs when the
        ''' reply arrives, and asyncState is handed back through the result's AsyncState property so
        ''' the callback can tell calls apart.
        ''' </summary>
        Public Function BeginEnviaEmail(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnviaEmail", New Object() {Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo}, callback, asyncState)
        End Function

        Public Function EndEnviaEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke blocks until the reply is in and rethrows any error the call hit. It must
            ' be called once for each Begin call, with that call's IAsyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Two sets of credentials travel in this request: a system login and password, followed by
        ''' a user login and password. Their order in the array below must follow the parameter
        ''' order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaUsuario", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsultaUsuario(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsultaUsuario", New Object() {LoginSistema, SenhaSistema, Login, Senha})
            ' If the server sends a nil result, the cast yields Nothing, so callers should check
            ' before reading tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginRetonaConsultaUsuario(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsultaUsuario", New Object() {LoginSistema, SenhaSistema, Login, Senha}, callback, asyncState)
        End Function

        Public Function EndRetonaConsultaUsuario(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The first argument is sent as plain text inside the request, and the credentials follow
        ''' it. Whatever the server does with that text decides the shape of the DataSet that comes
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsulta", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsulta(ByVal consulta As String, ByVal Login As String, ByVal Senha As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsulta", New Object() {consulta, Login, Senha})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginRetonaConsulta(ByVal consulta As String, ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsulta", New Object() {consulta, Login, Senha}, callback, asyncState)
        End Function

        Public Function EndRetonaConsulta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This works like RetonaConsulta but under a different operation name and element names,
        ''' so the two are not interchangeable on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetornaDataset", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaDataset(ByVal Comando As String, ByVal User As String, ByVal Password As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetornaDataset", New Object() {Comando, User, Password})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginRetornaDataset(ByVal Comando As String, ByVal User As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetornaDataset", New Object() {Comando, User, Password}, callback, asyncState)
        End Function

        Public Function EndRetornaDataset(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The operation name is spelled as it is here, and it must match the server's spelling
        ''' exactly, both in the attribute and in the Invoke string below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/AutenticaUsurio", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaUsurio(ByVal Login As String, ByVal Senha As String) As Boolean
            Dim results() As Object = Me.Invoke("AutenticaUsurio", New Object() {Login, Senha})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginAutenticaUsurio(ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AutenticaUsurio", New Object() {Login, Senha}, callback, asyncState)
        End Function

        Public Function EndAutenticaUsurio(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' This returns the history as a single String rather than a DataSet. A nil reply comes
        ''' back as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String) As String
            Dim results() As Object = Me.Invoke("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente})
            Return CType(results(0), String)
        End Function

        Public Function BeginRetornaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente}, callback, asyncState)
        End Function

        Public Function EndRetornaHistorico(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This pairs with RetornaHistorico: it uses the same credentials and client code, plus the
        ''' Texto to send. The Boolean reply is whatever the server reports for the write.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GravaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String) As Boolean
            Dim results() As Object = Me.Invoke("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginGravaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto}, callback, asyncState)
        End Function

        Public Function EndGravaHistorico(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Both numbers are Decimal, so they are serialized as xs:decimal. This is the only
        ''' operation here that takes no user or password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/CriaArquivoHardLock", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CriaArquivoHardLock(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String) As Boolean
            ' Each Decimal is boxed into the object array, and the serializer writes it with the
            ' parameter name as the element name.
            Dim results() As Object = Me.Invoke("CriaArquivoHardLock", New Object() {Numero_Serie, Numero_Hardlock, Texto})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginCriaArquivoHardLock(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CriaArquivoHardLock", New Object() {Numero_Serie, Numero_Hardlock, Texto}, callback, asyncState)
        End Function

        Public Function EndCriaArquivoHardLock(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' The XmlElement attribute sends the byte array as base64 text, which makes the request
        ''' about four thirds the size of the file. The strReturn parameter is ByRef, so it is sent
        ''' in the request and also read back from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/UploadFile", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal objFile() As Byte, ByRef strReturn As String) As String
            ' For every operation, the reply array puts the return value first and the ByRef
            ' parameters after it in order. That is why strReturn is taken from index 1 and the
            ' return value from index 0.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {Usuario, Senha, strFileName, objFile, strReturn})
            strReturn = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Here strReturn is ByVal because the value that comes back can only be read once the call
        ''' completes. That value is delivered through EndUploadFile.
        ''' </summary>
        Public Function BeginUploadFile(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFile", New Object() {Usuario, Senha, strFileName, objFile, strReturn}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Copies the returned strReturn into the caller's variable before returning the main
        ''' result. Both values come from the same reply array, as in the blocking UploadFile.
        ''' </summary>
        Public Function EndUploadFile(ByVal asyncResult As System.IAsyncResult, ByRef strReturn As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strReturn = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This operation takes only the query text and sends no credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaPeltebex0117", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsultaPeltebex0117(ByVal consulta As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsultaPeltebex0117", New Object() {consulta})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginRetonaConsultaPeltebex0117(ByVal consulta As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsultaPeltebex0117", New Object() {consulta}, callback, asyncState)
        End Function

        Public Function EndRetonaConsultaPeltebex0117(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The Suporte flag is sent as xs:boolean alongside the code. Unlike RetornaHistorico, the
        ''' code element here is named Codigo, so the two operations cannot share request shapes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico2", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaHistorico2(ByVal Usuario As String, ByVal Senha As String, ByVal Codigo As String, ByVal Suporte As Boolean) As String
            Dim results() As Object = Me.Invoke("RetornaHistorico2", New Object() {Usuario, Senha, Codigo, Suporte})
            Return CType(results(0), String)
        End Function

        Public Function BeginRetornaHistorico2(ByVal Usuario As String, ByVal Senha As String, ByVal Codigo As String, ByVal Suporte As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetornaHistorico2", New Object() {Usuario, Senha, Codigo, Suporte}, callback, asyncState)
        End Function

        Public Function EndRetornaHistorico2(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This is the write counterpart of RetornaHistorico2 and carries the same Suporte flag.
        ''' The arguments go in the order user, password, code, text, then flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico2", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GravaHistorico2(ByVal Usuario As String, ByVal Senha As String, ByVal Codigo As String, ByVal Texto As String, ByVal Suporte As Boolean) As Boolean
            ' The array order must match the parameter order, because the serializer pairs the
            ' values with the parameters by position.
            Dim results() As Object = Me.Invoke("GravaHistorico2", New Object() {Usuario, Senha, Codigo, Texto, Suporte})
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginGravaHistorico2(ByVal Usuario As String, ByVal Senha As String, ByVal Codigo As String, ByVal Texto As String, ByVal Suporte As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GravaHistorico2", New Object() {Usuario, Senha, Codigo, Texto, Suporte}, callback, asyncState)
        End Function

        Public Function EndGravaHistorico2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
    End Class

End Namespace
