Option Strict On
Option Explicit On

Imports System.Data

Namespace WebServiceEnvioUnico
    
    ''' <summary>
    ''' Defines the WCF service contract through which the program calls a SOAP service: each remote
    ''' operation appears as a blocking method plus an Async twin returning a Task, and the two
    ''' share one Action, so both send the same request message. ConfigurationName is the string a
    ''' client endpoint's contract setting must name, so changing it means changing the
    ''' configuration too. The blocking members carry XmlSerializerFormat, so parameter names become
    ''' the XML element names of the request, and DataTable results travel through the table's own
    ''' XML serialization. Nearly every operation takes a Pass string with its data, and returns a
    ''' DataTable, String, String(), Long, Integer or nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="WebServiceEnvioUnico.WebService1Soap")>  _
    Public Interface WebService1Soap
        
        ''' <summary>
        ''' Action fixes the SOAP action header the request carries, and the service dispatches on
        ''' it, so it must match the server's operation exactly. ReplyAction "*" lets the client
        ''' accept a reply whatever its action header. SupportFaults makes WCF read fault details
        ''' with XmlSerializer as well. The returned DataTable is rebuilt from the schema and rows
        ''' the service writes, so its columns are whatever the server defines.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InstalacionesGrabacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function InstalacionesGrabacion(ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Shares the Action of InstalacionesGrabacion, so WCF treats the pair as one operation.
        ''' The Task completes with the same table the blocking call would return, and a fault or
        ''' transport error shows up when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InstalacionesGrabacion", ReplyAction:="*")>  _
        Function InstalacionesGrabacionAsync(ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Unlike its neighbours, this operation takes and returns wrapper message types instead of
        ''' plain parameters. The request fields and the reply live in consultarUsuarioRequest and
        ''' consultarUsuarioResponse, so a change to the message shape goes through those types, not
        ''' through this signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/consultarUsuario", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function consultarUsuario(ByVal request As BSPDemoVBNET.WebServiceEnvioUnico.consultarUsuarioRequest) As BSPDemoVBNET.WebServiceEnvioUnico.consultarUsuarioResponse
        
        ''' <summary>
        ''' Sends the same consultarUsuarioRequest message. The Task yields the whole response
        ''' object, so callers still read the result out of it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/consultarUsuario", ReplyAction:="*")>  _
        Function consultarUsuarioAsync(ByVal request As BSPDemoVBNET.WebServiceEnvioUnico.consultarUsuarioRequest) As System.Threading.Tasks.Task(Of BSPDemoVBNET.WebServiceEnvioUnico.consultarUsuarioResponse)
        
        ''' <summary>
        ''' The request carries elements named CodUsuario and Pass. Renaming a parameter here
        ''' therefore changes what the service receives, even though every VB caller would still
        ''' compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarInstalaciones", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarInstalaciones(ByVal CodUsuario As Integer, ByVal Pass As String) As String()
        
        ''' <summary>
        ''' Task-based form of CargarInstalaciones; it resolves to the same String array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarInstalaciones", ReplyAction:="*")>  _
        Function CargarInstalacionesAsync(ByVal CodUsuario As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of String())
        
        ''' <summary>
        ''' Has the same parameters and result type as CargarInstalaciones but its own Action, so
        ''' the service runs a separate operation. Swapping the two names at a call site compiles
        ''' cleanly and silently calls the other server method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarInstalacionesPT", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarInstalacionesPT(ByVal CodUsuario As Integer, ByVal Pass As String) As String()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarInstalacionesPT", ReplyAction:="*")>  _
        Function CargarInstalacionesPTAsync(ByVal CodUsuario As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of String())
        
        ''' <summary>
        ''' FiltroFecha and FiltroDepartamento are sent as raw strings, so the service alone decides
        ''' how to parse them. Instalacion is an Integer here, whereas some later operations pass
        ''' the installation code as a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerDatosEnvioUnico", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerDatosEnvioUnico(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Awaitable form of ObtenerDatosEnvioUnico, taking the same four arguments in the same
        ''' order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerDatosEnvioUnico", ReplyAction:="*")>  _
        Function ObtenerDatosEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Same signature as ObtenerDatosEnvioUnico; only the Action tells the two apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerDatosEnvioUnicoPT", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerDatosEnvioUnicoPT(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerDatosEnvioUnicoPT", ReplyAction:="*")>  _
        Function ObtenerDatosEnvioUnicoPTAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal FiltroDepartamento As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Takes FiltroFecha, Instalacion and Pass and returns a DataTable whose columns are set by
        ''' the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CrearTablaEnvioUnico", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CrearTablaEnvioUnico(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CrearTablaEnvioUnico", ReplyAction:="*")>  _
        Function CrearTablaEnvioUnicoAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Mirrors CrearTablaEnvioUnico under a distinct Action, in the same way the other PT
        ''' members mirror their counterparts.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CrearTablaEnvioUnicoPT", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CrearTablaEnvioUnicoPT(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CrearTablaEnvioUnicoPT", ReplyAction:="*")>  _
        Function CrearTablaEnvioUnicoPTAsync(ByVal FiltroFecha As String, ByVal Instalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Declared as a Sub but not one-way: IsOneWay is left at its default, so the client still
        ''' waits for the service's empty reply, and a server fault still reaches the caller as an
        ''' exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarDelGestorHorariosMes", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub ActualizarDelGestorHorariosMes(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String)
        
        ''' <summary>
        ''' Returns a Task with no result, so awaiting it is the only way to learn whether the call
        ''' failed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarDelGestorHorariosMes", ReplyAction:="*")>  _
        Function ActualizarDelGestorHorariosMesAsync(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' The result is a bare String, so any status it carries must be interpreted by the caller.
        ''' Only a SOAP fault becomes an exception here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InsercionUpdate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function InsercionUpdate(ByVal Consulta As String, ByVal Pass As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InsercionUpdate", ReplyAction:="*")>  _
        Function InsercionUpdateAsync(ByVal Consulta As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Takes only Pass and returns a Long, which maps to xs:long, so the value is not narrowed
        ''' to Integer on the way back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerIdPropuesta", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerIdPropuesta(ByVal Pass As String) As Long
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerIdPropuesta", ReplyAction:="*")>  _
        Function ObtenerIdPropuestaAsync(ByVal Pass As String) As System.Threading.Tasks.Task(Of Long)
        
        ''' <summary>
        ''' Takes the same five parameters as ActualizarDelGestorHorariosMes but is a separate
        ''' operation that returns a String. It is the one to call when the caller needs the
        ''' service's reply text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarDelGestorHorarios", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ActualizarDelGestorHorarios(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String) As String
        
        ''' <summary>
        ''' Task(Of String) form of ActualizarDelGestorHorarios under the same Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarDelGestorHorarios", ReplyAction:="*")>  _
        Function ActualizarDelGestorHorariosAsync(ByVal Mes As String, ByVal Ano As String, ByVal Instalacion As Integer, ByVal CodUsuario As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Filters by FiltroFecha and FiltroCentro, both sent as strings, and returns a DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarGridPactados", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarGridPactados(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarGridPactados", ReplyAction:="*")>  _
        Function CargarGridPactadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Same three string arguments as CargarGridPactados, dispatched to a different server
        ''' operation by its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarGridPactadosPT", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarGridPactadosPT(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarGridPactadosPT", ReplyAction:="*")>  _
        Function CargarGridPactadosPTAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Takes the user code as a String, while other operations pass CodUsuario as an Integer,
        ''' so an Integer code must be converted before the call. The Integer result maps to xs:int
        ''' and cannot come back as Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerPerfilUsuario", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerPerfilUsuario(ByVal Codusuario As String, ByVal Pass As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerPerfilUsuario", ReplyAction:="*")>  _
        Function ObtenerPerfilUsuarioAsync(ByVal Codusuario As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Uses the same FiltroFecha, FiltroCentro, Pass shape as CargarGridPactados and
        ''' CargarHorasExtra. The three differ only by Action, so a wrong name still type-checks.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarDiasTrabajados", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarDiasTrabajados(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarDiasTrabajados", ReplyAction:="*")>  _
        Function CargarDiasTrabajadosAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Same signature as CargarDiasTrabajados; only the Action selects this operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarHorasExtra", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarHorasExtra(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarHorasExtra", ReplyAction:="*")>  _
        Function CargarHorasExtraAsync(ByVal FiltroFecha As String, ByVal FiltroCentro As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Pass comes fourth and Estado last, breaking the Pass-last pattern of the other members.
        ''' VB binds these arguments by position, so a caller that assumes Pass comes last would
        ''' send the state value as Pass and the password string as Estado. CodInstalacion is a
        ''' String here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarHorasNocturnidad", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CargarHorasNocturnidad(ByVal Mes As String, ByVal Ano As String, ByVal CodInstalacion As String, ByVal Pass As String, ByVal Estado As String) As System.Data.DataTable
        
        ''' <summary>
        ''' The awaitable form keeps the same Pass-before-Estado order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CargarHorasNocturnidad", ReplyAction:="*")>  _
        Function CargarHorasNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal CodInstalacion As String, ByVal Pass As String, ByVal Estado As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Codinstalacion is passed as a String while CodUsuario stays Integer. Like the other Sub
        ''' operation, the client still waits for the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarNocturnidad", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub ActualizarNocturnidad(ByVal Mes As String, ByVal Ano As String, ByVal Codinstalacion As String, ByVal CodUsuario As Integer, ByVal Pass As String)
        
        ''' <summary>
        ''' Plain Task that completes once the service has replied to ActualizarNocturnidad.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ActualizarNocturnidad", ReplyAction:="*")>  _
        Function ActualizarNocturnidadAsync(ByVal Mes As String, ByVal Ano As String, ByVal Codinstalacion As String, ByVal CodUsuario As Integer, ByVal Pass As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' The installation code is a String and the date filter a raw string; the result is a
        ''' DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerVacaciones", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerVacaciones(ByVal FiltroFecha As String, ByVal Codinstalacion As String, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerVacaciones", ReplyAction:="*")>  _
        Function ObtenerVacacionesAsync(ByVal FiltroFecha As String, ByVal Codinstalacion As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' PrimerDiaMes and UltimoDia are Date values serialized as xs:dateTime, so any time part
        ''' and the value's Kind go out with them. For example, a UTC value is written with a Z
        ''' suffix, and an unspecified one is written with no offset.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerAltas", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerAltas(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerAltas", ReplyAction:="*")>  _
        Function ObtenerAltasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Identical signature to ObtenerAltas but a separate Action, so the two cannot be told
        ''' apart at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerAltas1", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerAltas1(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerAltas1", ReplyAction:="*")>  _
        Function ObtenerAltas1Async(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Takes no Pass argument, unlike the other plainly declared operations, and returns the
        ''' result as a String rather than a Date. Callers must parse it in whatever format the
        ''' service writes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerFechaBajaContrato", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerFechaBajaContrato(ByVal CodProductor As String, ByVal FechaAlta As Date, ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerFechaBajaContrato", ReplyAction:="*")>  _
        Function ObtenerFechaBajaContratoAsync(ByVal CodProductor As String, ByVal FechaAlta As Date, ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Same date-range-plus-installation shape as ObtenerAltas, with its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerBajas", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerBajas(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerBajas", ReplyAction:="*")>  _
        Function ObtenerBajasAsync(ByVal PrimerDiaMes As Date, ByVal UltimoDia As Date, ByVal CodInstalacion As Integer, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Takes twenty-six arguments, most of them strings. The variation period appears twice:
        ''' once as Date values (fecInicioVariacion, fecFinVariacion) and once as strings
        ''' (FechaInicioVariacion, FechaFinVariacion), so callers must keep the two consistent.
        ''' Positional calls are easy to misalign, and each name is also a request element name. The
        ''' result is a Long.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/guardarDatosContratoVariacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function guardarDatosContratoVariacion(ByVal instalacion As Integer, ByVal fecInicioVariacion As Date, ByVal fecFinVariacion As Date, ByVal Pass As String, ByVal CodigoEmpresa As String, ByVal Delegacion As String, ByVal Dni As String, ByVal Fecha_Propuesta As String, ByVal Usuario_Propuesta As String, ByVal Usuario_Fecha_Propuesta As String, ByVal SubEmpresa As String, ByVal CodigoTrabajador As String, ByVal HorasJornadaCompleta As String, ByVal Horas_Contrato As String, ByVal Porc_Horas As String, ByVal Horas_Lunes As String, ByVal Horas_Martes As String, ByVal Horas_Miercoles As String, ByVal Horas_Jueves As String, ByVal Horas_Viernes As String, ByVal Horas_Sabado As String, ByVal Horas_Domingo As String, ByVal Observaciones As String, ByVal FechaInicioVariacion As String, ByVal FechaFinVariacion As String, ByVal Tiempo_Parcial As Boolean) As Long
        
        ''' <summary>
        ''' Carries the same twenty-six arguments in the same order as
        ''' guardarDatosContratoVariacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/guardarDatosContratoVariacion", ReplyAction:="*")>  _
        Function guardarDatosContratoVariacionAsync(ByVal instalacion As Integer, ByVal fecInicioVariacion As Date, ByVal fecFinVariacion As Date, ByVal Pass As String, ByVal CodigoEmpresa As String, ByVal Delegacion As String, ByVal Dni As String, ByVal Fecha_Propuesta As String, ByVal Usuario_Propuesta As String, ByVal Usuario_Fecha_Propuesta As String, ByVal SubEmpresa As String, ByVal CodigoTrabajador As String, ByVal HorasJornadaCompleta As String, ByVal Horas_Contrato As String, ByVal Porc_Horas As String, ByVal Horas_Lunes As String, ByVal Horas_Martes As String, ByVal Horas_Miercoles As String, ByVal Horas_Jueves As String, ByVal Horas_Viernes As String, ByVal Horas_Sabado As String, ByVal Horas_Domingo As String, ByVal Observaciones As String, ByVal FechaInicioVariacion As String, ByVal FechaFinVariacion As String, ByVal Tiempo_Parcial As Boolean) As System.Threading.Tasks.Task(Of Long)
        
        ''' <summary>
        ''' Sends a Consulta string with Pass and returns whatever table the service builds from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerTabla", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ObtenerTabla(ByVal Consulta As String, ByVal Pass As String) As System.Data.DataTable
        
        ''' <summary>
        ''' Task form of ObtenerTabla under the same Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ObtenerTabla", ReplyAction:="*")>  _
        Function ObtenerTablaAsync(ByVal Consulta As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Same Consulta-plus-Pass shape as InsercionUpdate and ObtenerTabla, but the reply is a
        ''' single String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DevolverString", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DevolverString(ByVal Consulta As String, ByVal Pass As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DevolverString", ReplyAction:="*")>  _
        Function DevolverStringAsync(ByVal Consulta As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Same signature as DevolverString, routed to a different server operation by its own
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DevolverStringSQLSERVER", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DevolverStringSQLSERVER(ByVal Consulta As String, ByVal Pass As String) As String
        
        ''' <summary>
        ''' Awaitable form of DevolverStringSQLSERVER.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/DevolverStringSQLSERVER", ReplyAction:="*")>  _
        Function DevolverStringSQLSERVERAsync(ByVal Consulta As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Codigo is a Long, not the Integer used for other codes. The two Huella strings are sent
        ''' as text, so any binary data must already be text-encoded by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GrabarHuella", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GrabarHuella(ByVal CodInstalacion As Integer, ByVal Codigo As Long, ByVal Huella1 As String, ByVal Huella2 As String, ByVal Pass As String) As String
        
        ''' <summary>
        ''' Task(Of String) form of GrabarHuella; it sends the same five elements as the blocking
        ''' call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GrabarHuella", ReplyAction:="*")>  _
        Function GrabarHuellaAsync(ByVal CodInstalacion As Integer, ByVal Codigo As Long, ByVal Huella1 As String, ByVal Huella2 As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
