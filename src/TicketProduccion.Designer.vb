Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports MicroFour.StrataFrame
Imports MicroFour.StrataFrame.Data
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.Security
Imports MicroFour.StrataFrame.UI.Windows.Forms

Partial Public Class TicketProduccion

    ' BusinessLayer
    Inherits BusinessLayer

#Region "Designer Code"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso Not components Is Nothing Then
        components.Dispose()
      End If
      MyBase.Dispose(disposing)
    End Sub

    ' Required by the Visual Basic Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Visual Basic Component Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
      'This method can be used to insert custom initialization code.
    End Sub

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Overrides Property RequiredFields() As RequiredFieldsCollection
      Get
        Return MyBase.RequiredFields
      End Get
      Set(ByVal Value As RequiredFieldsCollection)
        MyBase.RequiredFields = Value
      End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property ParentRelationship() As IBusinessParentRelationship
      Get
        Return MyBase.ParentRelationship
      End Get
      Set(ByVal value As IBusinessParentRelationship)
        MyBase.ParentRelationship = value
      End Set
    End Property
#End Region

#Region "Metadata"

    Protected Overrides ReadOnly Property AllFieldNames() As String
      Get
        Return "[TICKETSID],[NUMTICK],[FECTICK],[NUMEMPU],[CODEMPE],[NUMPEGA],[CODEMPP],[NUMSUPE],[CODMARC],[ARTICULO],[PRONETA],[RECCONC],[RECPESC],[RECDIAC],[RECMONM],[RECDIAM],[MEDDIAM],[MEDPESO],[NUMRUED],[PUESTRA],[NOMUSUA],[HORATRA],[FECHTRA],[STSTICK],[STSEXAC],[PCNAME]"
      End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
      Get
        Return "exactus"
      End Get
    End Property

    Private Shared _PrimaryKeyFields As String() = {"TICKETSID"}
    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
      Get
        Return _PrimaryKeyFields
      End Get
    End Property

    Public Overrides ReadOnly Property TableName() As String
      Get
        Return "TABA_TICKETS_PRODUCCION"
      End Get
    End Property

    Public Overrides ReadOnly Property TableSchema() As String
      Get
        Return "RENTELIO"
      End Get
    End Property

    Protected Overrides Function CreateTableSchema() As DataColumn()
      Dim Columns As DataColumn() = New DataColumn(25) {}

      Columns(0) = New DataColumn("TICKETSID", GetType(Long))
      Columns(1) = New DataColumn("NUMTICK", GetType(Int32))
      Columns(2) = New DataColumn("FECTICK", GetType(Date))
      Columns(3) = New DataColumn("NUMEMPU", GetType(Decimal))
      Columns(4) = New DataColumn("CODEMPE", GetType(String))
      Columns(5) = New DataColumn("NUMPEGA", GetType(Decimal))
      Columns(6) = New DataColumn("CODEMPP", GetType(String))
      Columns(7) = New DataColumn("NUMSUPE", GetType(String))
      Columns(8) = New DataColumn("CODMARC", GetType(String))
      Columns(9) = New DataColumn("ARTICULO", GetType(String))
      Columns(10) = New DataColumn("PRONETA", GetType(Decimal))
      Columns(11) = New DataColumn("RECCONC", GetType(Decimal))
      Columns(12) = New DataColumn("RECPESC", GetType(Decimal))
      Columns(13) = New DataColumn("RECDIAC", GetType(Decimal))
      Columns(14) = New DataColumn("RECMONM", GetType(Decimal))
      Columns(15) = New DataColumn("RECDIAM", GetType(Decimal))
      Columns(16) = New DataColumn("MEDDIAM", GetType(Decimal))
      Columns(17) = New DataColumn("MEDPESO", GetType(Decimal))
      Columns(18) = New DataColumn("NUMRUED", GetType(Decimal))
      Columns(19) = New DataColumn("PUESTRA", GetType(Int32))
      Columns(20) = New DataColumn("NOMUSUA", GetType(String))
      Columns(21) = New DataColumn("HORATRA", GetType(String))
      Columns(22) = New DataColumn("FECHTRA", GetType(Date))
      Columns(23) = New DataColumn("STSTICK", GetType(Int32))
      Columns(24) = New DataColumn("STSEXAC", GetType(String))
      Columns(25) = New DataColumn("PCNAME", GetType(String))

      Return Columns
    End Function

    Protected Overloads Sub AddBrokenRule(ByVal Field As TicketProduccionFieldNames, ByVal ErrorMessage As String)
      MyBase.AddBrokenRule(Field, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
      MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As TicketProduccionFieldNames, ByVal ErrorMessageKey As String)
      MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
      MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

    ' Return a list of all the fields for this business object
    Private Shared _AllFieldsList As List(Of String)
    Public Overrides ReadOnly Property AllFieldsList() As List(Of String)
      Get
        Return _AllFieldsList
      End Get
    End Property

    ' Returns a list of field names mapped to the database type
    Private Shared _FieldDbTypes As Dictionary(Of String, System.Data.DbType)
    Public Overrides ReadOnly Property FieldDbTypes() As Dictionary(Of String, System.Data.DbType)
      Get
        Return _FieldDbTypes
      End Get
    End Property

    ' Contains the BusinessLayerFieldEnums
    Private Shared _FieldEnums As BusinessLayerFieldEnumDictionary
    Public Overrides ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
      Get
        Return _FieldEnums
      End Get
    End Property

    ' Field Length
    Private Shared _FieldLengths As Dictionary(Of String, Int32)
    Public Overrides ReadOnly Property FieldLengths() As Dictionary(Of String, Int32)
      Get
        Return _FieldLengths
      End Get
    End Property

    ' Gets the native database data-type for a given field as an integer. 
    Private Shared _FieldNativeDbTypes As Dictionary(Of String, Int32)
    Public Overrides ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Int32)
      Get
        Return _FieldNativeDbTypes
      End Get
    End Property

    ' Contains the permission key for each field (if one exists)
    Private Shared _FieldPermissionKeys As Dictionary(Of String, String)
    Public Overrides ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
      Get
        Return _FieldPermissionKeys
      End Get
    End Property

#End Region

#Region "Properties"

#Region "TICKETSID Property"
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("TICKETSID")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property TICKETSID() As Long 
      Get
        Return CurrentRow.Item("TICKETSID")
      End Get
      Set(ByVal value As Long)
        CurrentRow.Item("TICKETSID") = value
      End Set
    End Property
#End Region ' TICKETSID Property

#Region "NUMTICK Property"
    <Description("NUMTICK")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    <BusinessFieldDisplayInEditor()> _
    Public Property NUMTICK() As Int32 
      Get
        Return CurrentRow.Item("NUMTICK")
      End Get
      Set(ByVal value As Int32)
        CurrentRow.Item("NUMTICK") = value
      End Set
    End Property
#End Region ' NUMTICK Property

#Region "FECTICK Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("FECTICK")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property FECTICK() As Date 
      Get
        Return CurrentRow.Item("FECTICK")
      End Get
      Set(ByVal value As Date)
        CurrentRow.Item("FECTICK") = value
      End Set
    End Property
#End Region ' FECTICK Property

#Region "NUMEMPU Property"
    <Description("NUMEMPU")> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    Public Property NUMEMPU() As Decimal 
      Get
        Return CurrentRow.Item("NUMEMPU")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("NUMEMPU") = value
      End Set
    End Property
#End Region ' NUMEMPU Property

#Region "CODEMPE Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <BusinessFieldDisplayInEditor()> _
    <Description("CODEMPE")> _
    Public Property CODEMPE() As String 
      Get
        Return CurrentRow.Item("CODEMPE")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("CODEMPE") = value
      End Set
    End Property
#End Region ' CODEMPE Property

#Region "NUMPEGA Property"
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("NUMPEGA")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property NUMPEGA() As Decimal 
      Get
        Return CurrentRow.Item("NUMPEGA")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("NUMPEGA") = value
      End Set
    End Property
#End Region ' NUMPEGA Property

#Region "CODEMPP Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("CODEMPP")> _
    <BusinessFieldDisplayInEditor()> _
    <Browsable(False)> _
    Public Property CODEMPP() As String 
      Get
        Return CurrentRow.Item("CODEMPP")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("CODEMPP") = value
      End Set
    End Property
#End Region ' CODEMPP Property

#Region "NUMSUPE Property"
    <Description("NUMSUPE")> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    Public Property NUMSUPE() As String 
      Get
        Return CurrentRow.Item("NUMSUPE")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("NUMSUPE") = value
      End Set
    End Property
#End Region ' NUMSUPE Property

#Region "CODMARC Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("CODMARC")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property CODMARC() As String 
      Get
        Return CurrentRow.Item("CODMARC")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("CODMARC") = value
      End Set
    End Property
#End Region ' CODMARC Property

#Region "ARTICULO Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("ARTICULO")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property ARTICULO() As String 
      Get
        Return CurrentRow.Item("ARTICULO")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("ARTICULO") = value
      End Set
    End Property
#End Region ' ARTICULO Property

#Region "PRONETA Property"
    <BusinessFieldDisplayInEditor()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("PRONETA")> _
    Public Property PRONETA() As Decimal 
      Get
        Return CurrentRow.Item("PRONETA")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("PRONETA") = value
      End Set
    End Property
#End Region ' PRONETA Property

#Region "RECCONC Property"
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("RECCONC")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property RECCONC() As Decimal 
      Get
        Return CurrentRow.Item("RECCONC")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("RECCONC") = value
      End Set
    End Property
#End Region ' RECCONC Property

#Region "RECPESC Property"
    <BusinessFieldDisplayInEditor()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("RECPESC")> _
    Public Property RECPESC() As Decimal 
      Get
        Return CurrentRow.Item("RECPESC")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("RECPESC") = value
      End Set
    End Property
#End Region ' RECPESC Property

#Region "RECDIAC Property"
    <Description("RECDIAC")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <BusinessFieldDisplayInEditor()> _
    Public Property RECDIAC() As Decimal 
      Get
        Return CurrentRow.Item("RECDIAC")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("RECDIAC") = value
      End Set
    End Property
#End Region ' RECDIAC Property

#Region "RECMONM Property"
    <BusinessFieldDisplayInEditor()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("RECMONM")> _
    <Browsable(False)> _
    Public Property RECMONM() As Decimal 
      Get
        Return CurrentRow.Item("RECMONM")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("RECMONM") = value
      End Set
    End Property
#End Region ' RECMONM Property

#Region "RECDIAM Property"
    <BusinessFieldDisplayInEditor()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("RECDIAM")> _
    Public Property RECDIAM() As Decimal 
      Get
        Return CurrentRow.Item("RECDIAM")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("RECDIAM") = value
      End Set
    End Property
#End Region ' RECDIAM Property

#Region "MEDDIAM Property"
    <Description("MEDDIAM")> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    Public Property MEDDIAM() As Decimal 
      Get
        Return CurrentRow.Item("MEDDIAM")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("MEDDIAM") = value
      End Set
    End Property
#End Region ' MEDDIAM Property

#Region "MEDPESO Property"
    <BusinessFieldDisplayInEditor()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <Description("MEDPESO")> _
    Public Property MEDPESO() As Decimal 
      Get
        Return CurrentRow.Item("MEDPESO")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("MEDPESO") = value
      End Set
    End Property
#End Region ' MEDPESO Property

#Region "NUMRUED Property"
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("NUMRUED")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property NUMRUED() As Decimal 
      Get
        Return CurrentRow.Item("NUMRUED")
      End Get
      Set(ByVal value As Decimal)
        CurrentRow.Item("NUMRUED") = value
      End Set
    End Property
#End Region ' NUMRUED Property

#Region "PUESTRA Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    <Browsable(False)> _
    <Description("PUESTRA")> _
    Public Property PUESTRA() As Int32 
      Get
        Return CurrentRow.Item("PUESTRA")
      End Get
      Set(ByVal value As Int32)
        CurrentRow.Item("PUESTRA") = value
      End Set
    End Property
#End Region ' PUESTRA Property

#Region "NOMUSUA Property"
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    <Description("NOMUSUA")> _
    Public Property NOMUSUA() As String 
      Get
        Return CurrentRow.Item("NOMUSUA")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("NOMUSUA") = value
      End Set
    End Property
#End Region ' NOMUSUA Property

#Region "HORATRA Property"
    <Description("HORATRA")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    <Browsable(False)> _
    Public Property HORATRA() As String 
      Get
        Return CurrentRow.Item("HORATRA")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("HORATRA") = value
      End Set
    End Property
#End Region ' HORATRA Property

#Region "FECHTRA Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <BusinessFieldDisplayInEditor()> _
    <Browsable(False)> _
    <Description("FECHTRA")> _
    Public Property FECHTRA() As Date 
      Get
        Return CurrentRow.Item("FECHTRA")
      End Get
      Set(ByVal value As Date)
        CurrentRow.Item("FECHTRA") = value
      End Set
    End Property
#End Region ' FECHTRA Property

#Region "STSTICK Property"
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("STSTICK")> _
    <BusinessFieldDisplayInEditor()> _
    Public Property STSTICK() As Int32 
      Get
        Return CurrentRow.Item("STSTICK")
      End Get
      Set(ByVal value As Int32)
        CurrentRow.Item("STSTICK") = value
      End Set
    End Property
#End Region ' STSTICK Property

#Region "STSEXAC Property"
    <Browsable(False)> _
    <BusinessFieldDisplayInEditor()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Description("STSEXAC")> _
    Public Property STSEXAC() As String 
      Get
        Return CurrentRow.Item("STSEXAC")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("STSEXAC") = value
      End Set
    End Property
#End Region ' STSEXAC Property

#Region "PCNAME Property"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <BusinessFieldDisplayInEditor()> _
    <Description("PCNAME")> _
    Public Property PCNAME() As String 
      Get
        Return CurrentRow.Item("PCNAME")
      End Get
      Set(ByVal value As String)
        CurrentRow.Item("PCNAME") = value
      End Set
    End Property
#End Region ' PCNAME Property

    ' This is strongly typed to return the enumerated type for this object.
    Public Overrides Function GetFieldEnumType() As Type
      Return GetType(TicketProduccionFieldNames)
    End Function

#End Region ' Properties

#Region "FieldNames enum"

    Public Enum TicketProduccionFieldNames
      TICKETSID
      NUMTICK
      FECTICK
      NUMEMPU
      CODEMPE
      NUMPEGA
      CODEMPP
      NUMSUPE
      CODMARC
      ARTICULO
      PRONETA
      RECCONC
      RECPESC
      RECDIAC
      RECMONM
      RECDIAM
      MEDDIAM
      MEDPESO
      NUMRUED
      PUESTRA
      NOMUSUA
      HORATRA
      FECHTRA
      STSTICK
      STSEXAC
      PCNAME
      CUSTOM_FIELD
    End Enum

#End Region ' FieldNames enum


    ' Create a new instance of the correct type of fieldsecurityeventargs
    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As PermissionInfo) As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
      Return New CheckFieldSecurityEventArgs(Of TicketProduccionFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

    ' This event is fired any time a field's permission needs to be checked
    Public Event CheckFieldSecurity(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of TicketProduccionFieldNames))

    ' This sub fires the CheckFieldSecurity event handler for the inherited business object.
    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)
      RaiseEvent CheckFieldSecurity(Me, DirectCast(e, CheckFieldSecurityEventArgs(Of TicketProduccionFieldNames)))
    End Sub

    Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
    Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
    Private Shared _ComponentType As Type = GetType(TicketProduccion)

    Shared Sub New()
      _PropertyDescriptors = New PropertyDescriptorDictionary(31)
      _PropertyDescriptors.Add("TICKETSID", New Field_TICKETSID_Descriptor())
      _PropertyDescriptors.Add("NUMTICK", New Field_NUMTICK_Descriptor())
      _PropertyDescriptors.Add("FECTICK", New Field_FECTICK_Descriptor())
      _PropertyDescriptors.Add("NUMEMPU", New Field_NUMEMPU_Descriptor())
      _PropertyDescriptors.Add("CODEMPE", New Field_CODEMPE_Descriptor())
      _PropertyDescriptors.Add("NUMPEGA", New Field_NUMPEGA_Descriptor())
      _PropertyDescriptors.Add("CODEMPP", New Field_CODEMPP_Descriptor())
      _PropertyDescriptors.Add("NUMSUPE", New Field_NUMSUPE_Descriptor())
      _PropertyDescriptors.Add("CODMARC", New Field_CODMARC_Descriptor())
      _PropertyDescriptors.Add("ARTICULO", New Field_ARTICULO_Descriptor())
      _PropertyDescriptors.Add("PRONETA", New Field_PRONETA_Descriptor())
      _PropertyDescriptors.Add("RECCONC", New Field_RECCONC_Descriptor())
      _PropertyDescriptors.Add("RECPESC", New Field_RECPESC_Descriptor())
      _PropertyDescriptors.Add("RECDIAC", New Field_RECDIAC_Descriptor())
      _PropertyDescriptors.Add("RECMONM", New Field_RECMONM_Descriptor())
      _PropertyDescriptors.Add("RECDIAM", New Field_RECDIAM_Descriptor())
      _PropertyDescriptors.Add("MEDDIAM", New Field_MEDDIAM_Descriptor())
      _PropertyDescriptors.Add("MEDPESO", New Field_MEDPESO_Descriptor())
      _PropertyDescriptors.Add("NUMRUED", New Field_NUMRUED_Descriptor())
      _PropertyDescriptors.Add("PUESTRA", New Field_PUESTRA_Descriptor())
      _PropertyDescriptors.Add("NOMUSUA", New Field_NOMUSUA_Descriptor())
      _PropertyDescriptors.Add("HORATRA", New Field_HORATRA_Descriptor())
      _PropertyDescriptors.Add("FECHTRA", New Field_FECHTRA_Descriptor())
      _PropertyDescriptors.Add("STSTICK", New Field_STSTICK_Descriptor())
      _PropertyDescriptors.Add("STSEXAC", New Field_STSEXAC_Descriptor())
      _PropertyDescriptors.Add("PCNAME", New Field_PCNAME_Descriptor())

      _AllFieldsList = New List(Of String)(26)
      _AllFieldsList.Add("TICKETSID")
      _AllFieldsList.Add("NUMTICK")
      _AllFieldsList.Add("FECTICK")
      _AllFieldsList.Add("NUMEMPU")
      _AllFieldsList.Add("CODEMPE")
      _AllFieldsList.Add("NUMPEGA")
      _AllFieldsList.Add("CODEMPP")
      _AllFieldsList.Add("NUMSUPE")
      _AllFieldsList.Add("CODMARC")
      _AllFieldsList.Add("ARTICULO")
      _AllFieldsList.Add("PRONETA")
      _AllFieldsList.Add("RECCONC")
      _AllFieldsList.Add("RECPESC")
      _AllFieldsList.Add("RECDIAC")
      _AllFieldsList.Add("RECMONM")
      _AllFieldsList.Add("RECDIAM")
      _AllFieldsList.Add("MEDDIAM")
      _AllFieldsList.Add("MEDPESO")
      _AllFieldsList.Add("NUMRUED")
      _AllFieldsList.Add("PUESTRA")
      _AllFieldsList.Add("NOMUSUA")
      _AllFieldsList.Add("HORATRA")
      _AllFieldsList.Add("FECHTRA")
      _AllFieldsList.Add("STSTICK")
      _AllFieldsList.Add("STSEXAC")
      _AllFieldsList.Add("PCNAME")

      _FieldDbTypes = New Dictionary(Of String, System.Data.DbType)(26)
      _FieldDbTypes.Add("TICKETSID", System.Data.DbType.Int64)
      _FieldDbTypes.Add("NUMTICK", System.Data.DbType.Int32)
      _FieldDbTypes.Add("FECTICK", System.Data.DbType.DateTime)
      _FieldDbTypes.Add("NUMEMPU", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("CODEMPE", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("NUMPEGA", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("CODEMPP", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("NUMSUPE", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("CODMARC", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("ARTICULO", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("PRONETA", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("RECCONC", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("RECPESC", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("RECDIAC", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("RECMONM", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("RECDIAM", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("MEDDIAM", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("MEDPESO", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("NUMRUED", System.Data.DbType.Decimal)
      _FieldDbTypes.Add("PUESTRA", System.Data.DbType.Int32)
      _FieldDbTypes.Add("NOMUSUA", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("HORATRA", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("FECHTRA", System.Data.DbType.DateTime)
      _FieldDbTypes.Add("STSTICK", System.Data.DbType.Int32)
      _FieldDbTypes.Add("STSEXAC", System.Data.DbType.AnsiString)
      _FieldDbTypes.Add("PCNAME", System.Data.DbType.AnsiString)

      _FieldEnums = New BusinessLayerFieldEnumDictionary(27)
      _FieldEnums.Add("TICKETSID", TicketProduccionFieldNames.TICKETSID)
      _FieldEnums.Add("NUMTICK", TicketProduccionFieldNames.NUMTICK)
      _FieldEnums.Add("FECTICK", TicketProduccionFieldNames.FECTICK)
      _FieldEnums.Add("NUMEMPU", TicketProduccionFieldNames.NUMEMPU)
      _FieldEnums.Add("CODEMPE", TicketProduccionFieldNames.CODEMPE)
      _FieldEnums.Add("NUMPEGA", TicketProduccionFieldNames.NUMPEGA)
      _FieldEnums.Add("CODEMPP", TicketProduccionFieldNames.CODEMPP)
      _FieldEnums.Add("NUMSUPE", TicketProduccionFieldNames.NUMSUPE)
      _FieldEnums.Add("CODMARC", TicketProduccionFieldNames.CODMARC)
      _FieldEnums.Add("ARTICULO", TicketProduccionFieldNames.ARTICULO)
      _FieldEnums.Add("PRONETA", TicketProduccionFieldNames.PRONETA)
      _FieldEnums.Add("RECCONC", TicketProduccionFieldNames.RECCONC)
      _FieldEnums.Add("RECPESC", TicketProduccionFieldNames.RECPESC)
      _FieldEnums.Add("RECDIAC", TicketProduccionFieldNames.RECDIAC)
      _FieldEnums.Add("RECMONM", TicketProduccionFieldNames.RECMONM)
      _FieldEnums.Add("RECDIAM", TicketProduccionFieldNames.RECDIAM)
      _FieldEnums.Add("MEDDIAM", TicketProduccionFieldNames.MEDDIAM)
      _FieldEnums.Add("MEDPESO", TicketProduccionFieldNames.MEDPESO)
      _FieldEnums.Add("NUMRUED", TicketProduccionFieldNames.NUMRUED)
      _FieldEnums.Add("PUESTRA", TicketProduccionFieldNames.PUESTRA)
      _FieldEnums.Add("NOMUSUA", TicketProduccionFieldNames.NOMUSUA)
      _FieldEnums.Add("HORATRA", TicketProduccionFieldNames.HORATRA)
      _FieldEnums.Add("FECHTRA", TicketProduccionFieldNames.FECHTRA)
      _FieldEnums.Add("STSTICK", TicketProduccionFieldNames.STSTICK)
      _FieldEnums.Add("STSEXAC", TicketProduccionFieldNames.STSEXAC)
      _FieldEnums.Add("PCNAME", TicketProduccionFieldNames.PCNAME)
      _FieldEnums.Add("CUSTOM_FIELD", TicketProduccionFieldNames.CUSTOM_FIELD)

      _FieldLengths = New Dictionary(Of String, Int32)(26)
      _FieldLengths.Add("TICKETSID", 0)
      _FieldLengths.Add("NUMTICK", 0)
      _FieldLengths.Add("FECTICK", 0)
      _FieldLengths.Add("NUMEMPU", 0)
      _FieldLengths.Add("CODEMPE", 6)
      _FieldLengths.Add("NUMPEGA", 0)
      _FieldLengths.Add("CODEMPP", 6)
      _FieldLengths.Add("NUMSUPE", 6)
      _FieldLengths.Add("CODMARC", 5)
      _FieldLengths.Add("ARTICULO", 20)
      _FieldLengths.Add("PRONETA", 0)
      _FieldLengths.Add("RECCONC", 0)
      _FieldLengths.Add("RECPESC", 0)
      _FieldLengths.Add("RECDIAC", 0)
      _FieldLengths.Add("RECMONM", 0)
      _FieldLengths.Add("RECDIAM", 0)
      _FieldLengths.Add("MEDDIAM", 0)
      _FieldLengths.Add("MEDPESO", 0)
      _FieldLengths.Add("NUMRUED", 0)
      _FieldLengths.Add("PUESTRA", 0)
      _FieldLengths.Add("NOMUSUA", 10)
      _FieldLengths.Add("HORATRA", 8)
      _FieldLengths.Add("FECHTRA", 0)
      _FieldLengths.Add("STSTICK", 0)
      _FieldLengths.Add("STSEXAC", 1)
      _FieldLengths.Add("PCNAME", 50)

      _FieldNativeDbTypes = New Dictionary(Of String, Int32)(26)
      _FieldNativeDbTypes.Add("TICKETSID", 0)
      _FieldNativeDbTypes.Add("NUMTICK", 8)
      _FieldNativeDbTypes.Add("FECTICK", 4)
      _FieldNativeDbTypes.Add("NUMEMPU", 5)
      _FieldNativeDbTypes.Add("CODEMPE", 22)
      _FieldNativeDbTypes.Add("NUMPEGA", 5)
      _FieldNativeDbTypes.Add("CODEMPP", 22)
      _FieldNativeDbTypes.Add("NUMSUPE", 22)
      _FieldNativeDbTypes.Add("CODMARC", 22)
      _FieldNativeDbTypes.Add("ARTICULO", 22)
      _FieldNativeDbTypes.Add("PRONETA", 5)
      _FieldNativeDbTypes.Add("RECCONC", 5)
      _FieldNativeDbTypes.Add("RECPESC", 5)
      _FieldNativeDbTypes.Add("RECDIAC", 5)
      _FieldNativeDbTypes.Add("RECMONM", 5)
      _FieldNativeDbTypes.Add("RECDIAM", 5)
      _FieldNativeDbTypes.Add("MEDDIAM", 5)
      _FieldNativeDbTypes.Add("MEDPESO", 5)
      _FieldNativeDbTypes.Add("NUMRUED", 5)
      _FieldNativeDbTypes.Add("PUESTRA", 8)
      _FieldNativeDbTypes.Add("NOMUSUA", 22)
      _FieldNativeDbTypes.Add("HORATRA", 22)
      _FieldNativeDbTypes.Add("FECHTRA", 4)
      _FieldNativeDbTypes.Add("STSTICK", 8)
      _FieldNativeDbTypes.Add("STSEXAC", 22)
      _FieldNativeDbTypes.Add("PCNAME", 22)

      _FieldPermissionKeys = New Dictionary(Of String, String)(26)
    End Sub

    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
      Get
        Dim hold As Boolean = _AreCustomDescriptorsEvaluated
        _AreCustomDescriptorsEvaluated = True
        Return hold
      End Get
    End Property

    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
      Get
        Return _PropertyDescriptors
      End Get
    End Property

#Region "FieldPropertyDescriptors"

    Private Class Field_TICKETSID_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("TICKETSID")
            _PropertyType = GetType(Long)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).TICKETSID
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).TICKETSID = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NUMTICK_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NUMTICK")
            _PropertyType = GetType(Int32)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NUMTICK
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NUMTICK = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_FECTICK_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("FECTICK")
            _PropertyType = GetType(Date)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).FECTICK
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).FECTICK = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NUMEMPU_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NUMEMPU")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NUMEMPU
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NUMEMPU = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_CODEMPE_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("CODEMPE")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).CODEMPE
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).CODEMPE = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NUMPEGA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NUMPEGA")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NUMPEGA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NUMPEGA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_CODEMPP_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("CODEMPP")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).CODEMPP
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).CODEMPP = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NUMSUPE_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NUMSUPE")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NUMSUPE
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NUMSUPE = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_CODMARC_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("CODMARC")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).CODMARC
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).CODMARC = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_ARTICULO_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("ARTICULO")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).ARTICULO
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).ARTICULO = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_PRONETA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("PRONETA")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).PRONETA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).PRONETA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_RECCONC_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("RECCONC")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).RECCONC
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).RECCONC = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_RECPESC_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("RECPESC")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).RECPESC
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).RECPESC = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_RECDIAC_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("RECDIAC")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).RECDIAC
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).RECDIAC = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_RECMONM_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("RECMONM")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).RECMONM
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).RECMONM = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_RECDIAM_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("RECDIAM")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).RECDIAM
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).RECDIAM = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_MEDDIAM_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("MEDDIAM")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).MEDDIAM
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).MEDDIAM = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_MEDPESO_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("MEDPESO")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).MEDPESO
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).MEDPESO = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NUMRUED_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NUMRUED")
            _PropertyType = GetType(Decimal)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NUMRUED
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NUMRUED = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_PUESTRA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("PUESTRA")
            _PropertyType = GetType(Int32)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).PUESTRA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).PUESTRA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_NOMUSUA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("NOMUSUA")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).NOMUSUA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).NOMUSUA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_HORATRA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("HORATRA")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).HORATRA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).HORATRA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_FECHTRA_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("FECHTRA")
            _PropertyType = GetType(Date)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).FECHTRA
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).FECHTRA = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_STSTICK_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("STSTICK")
            _PropertyType = GetType(Int32)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).STSTICK
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).STSTICK = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_STSEXAC_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("STSEXAC")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).STSEXAC
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).STSEXAC = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_PCNAME_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type
        Public Sub New()
            MyBase.New("PCNAME")
            _PropertyType = GetType(System.String)
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, TicketProduccion).PCNAME
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, TicketProduccion).PCNAME = Value
        End Sub
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return TicketProduccion._ComponentType
            End Get
        End Property
    End Class
#End Region ' FieldPropertyDescriptors

End Class
