Option Strict On
Option Explicit On

Imports System.Data

Namespace WebServiceEnvioUnico
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultarUsuario", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Partial Public Class consultarUsuarioRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultarUsuarioResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Partial Public Class consultarUsuarioResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class WebService1SoapClient
        Inherits System.ServiceModel.ClientBase(Of BSPDemoVBNET.WebServiceEnvioUnico.WebService1Soap)
        
        ''' <summary>
        ''' Each constructor hands its arguments to ClientBase, which builds the channel from the
        ''' named endpoint configuration, from a configuration plus an explicit address, or from a
        ''' binding and address; the parameterless one uses the endpoint configured for the
        ''' WebService1Soap contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' No configuration entry is read here. FormTests uses this overload to reuse an existing
        ''' client's binding with an address where nothing listens.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Every operation wraps its channel call in SinContexto, so the synchronous call runs with
        ''' no SynchronizationContext on the calling thread. The result comes back from the service
        ''' unchanged.
        ''' </summary>
        Public Function InstalacionesGrabacion(ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
            Return SinContexto(Function() MyBase.Channel.InstalacionesGrabacion(CodInstalacion, Pass))
        End Function
        
        Public Function DevolverString(ByVal Consulta As String, ByVal Pass As String) As String
            Return SinContexto(Function() MyBase.Channel.DevolverString(Consulta, Pass))
        End Function
        
        ''' <summary>
        ''' The code, both templates and the password go to the service exactly as passed. The
        ''' service's string reply is returned as is.
        ''' </summary>
        Public Function GrabarHuella(ByVal CodInstalacion As Integer, ByVal Codigo As Long, ByVal Huella1 As String, ByVal Huella2 As String, ByVal Pass As String) As String
            Return SinContexto(Function() MyBase.Channel.GrabarHuella(CodInstalacion, Codigo, Huella1, Huella2, Pass))
        End Function
        
        'Under Mono the HTTP transport may post the end of a call to the caller's SynchronizationContext; on the form's
        'thread, which is waiting for that very answer, it never runs and the call times out. Calls run without it.
        Private Shared Function SinContexto(Of T)(ByVal llamada As System.Func(Of T)) As T
            ' The current context is captured before it is cleared, so the Finally can put back
            ' exactly what the caller had, even when that was Nothing.
            Dim contexto As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
            System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                ' The lambda runs synchronously inside the Try. Its value or its exception leaves
                ' through the Finally, so the context is restored even when the call fails or
                ' times out.
                Return llamada()
            Finally
                ' Without this, the caller's thread would keep no context after the call, and
                ' later code on a form's thread that relies on SynchronizationContext.Current
                ' would find Nothing.
                System.Threading.SynchronizationContext.SetSynchronizationContext(contexto)
            End Try
        End Function
    End Class
End Namespace
