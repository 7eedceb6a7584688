Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.Data
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.Security
Imports MicroFour.StrataFrame.UI.Windows.Forms

''' <summary>
''' This object represents the properties and methods of a TicketProduccion.
''' </summary>
<Serializable()> _
Partial Public Class TicketProduccion

#Region "Required for Windows Forms Designer Support"

	''' <summary>
	''' This constructor is used to create the object.
	''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    InitializeComponent()
    AddHandlers()
  End Sub

	''' <summary>
	''' This constructor is used to create the object within a container.
	''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New(ByVal Container As System.ComponentModel.IContainer)
    ' The container then disposes this object; Container must not be Nothing.
    Container.Add(Me)
    InitializeComponent()
    AddHandlers()
  End Sub

	''' <summary>
	''' This constructor is used by the Deserialization process to 
	''' create the object.
	''' </summary>
	''' <param name="info">SerializationInfo</param>
	''' <param name="context">StreamingContext</param>
	''' <remarks>Used during remoting and cloning.</remarks>
  Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
    InitializeComponent()
    ' Deserialized copies get the same rule and default handlers as new ones.
    AddHandlers()
  End Sub

#End Region ' Required for Windows Forms Designer Support

#Region "Constructors"
	' <summary>
	' Add any event handlers here
	' </summary>
  Private Sub AddHandlers()
    AddHandler Me.CheckRulesOnCurrentRow, AddressOf TicketProduccion_CheckRulesOnCurrentRow
    AddHandler Me.SetDefaultValues, AddressOf TicketProduccion_SetDefaultValues
  End Sub
#End Region ' Constructors

#Region "Rules"

  ' Sets the default values for new business objects.
  ' Keeping this logic here will allow the same rules to be shared between 
  ' client and server.
  Private Sub TicketProduccion_SetDefaultValues()
  End Sub

  ' Evaluates the business rules on the current row.
  Private Sub TicketProduccion_CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)

  End Sub

#End Region ' Rules

#Region "Custom Fill Routines"


#Region "Fill Routines"

    ''' <summary>
    ''' This overload retrieves all TicketProduccions.
    ''' </summary>
    Public Overloads Sub FillAll()
        FillDataTable("select * from RENTELIO.TABA_TICKETS_PRODUCCION")
    End Sub

    ''' <summary>
    ''' This Fill routine retrieves the first 100 TicketProduccion records.
    ''' </summary>
    Public Sub FillTop100()
        ' Without ORDER BY, which hundred rows come back is not defined.
        FillDataTable("SELECT TOP 100 * FROM RENTELIO.TABA_TICKETS_PRODUCCION")
    End Sub

    Public Overloads Sub FillByNoTicket(ByVal NoTicket As String)
        Dim cmd As New SqlCommand
        cmd.CommandText = "SELECT * FROM RENTELIO.TABA_TICKETS_PRODUCCION WHERE numtick = @NoTicket"
        ' NUMTICK is an integer column, so the server converts this text to int; non-numeric text
        ' raises a conversion error rather than returning no rows.
        cmd.Parameters.Add("@NoTicket", SqlDbType.NVarChar)
        ' A Nothing ticket is sent as DBNull; "numtick = NULL" matches no rows, so the fill
        ' returns an empty table.
        cmd.Parameters("@NoTicket").Value = If(NoTicket Is Nothing, CObj(DBNull.Value), NoTicket)
        FillDataTable(cmd)
    End Sub

#End Region ' Fill Routines


#End Region ' Custom Fill Routines



End Class ' TicketProduccion
