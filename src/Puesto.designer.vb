Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data.SqlTypes
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.DataAccess
Imports MicroFour.StrataFrame.Security
Imports MicroFour.StrataFrame.UI.Windows.Forms

<Serializable()> _
Partial Public Class Puesto

#Region " Windows Forms Component Designer Support "

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
    End Sub

#End Region

#Region " Private Fields "

    Private Shared _PrimaryKeyFields As String() = New String() {}
    Private Shared _AllFieldsList As List(Of String)
    Private Shared _FieldDbTypes As Dictionary(Of String, DbType)
    Private Shared _FieldEnums As BusinessLayerFieldEnumDictionary
    Private Shared _FieldLengths As Dictionary(Of String, Integer)
    Private Shared _FieldNativeDbTypes As Dictionary(Of String, Integer)
    Private Shared _FieldPermissionKeys As Dictionary(Of String, String)
    Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
    Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
    Private Shared _ComponentType As System.Type = GetType(Puesto)

#End Region

#Region " Overridden Properties "

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property RequiredFields() As RequiredFieldsCollection
        Get
            Return MyBase.RequiredFields
        End Get
        Set(ByVal value As RequiredFieldsCollection)
            MyBase.RequiredFields = value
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

    Protected Overrides ReadOnly Property AllFieldNames() As String
        Get
            Return "[codpues],[despues],[ncopues],[desoper],[puestra],[tipnomi],[codtari],[portari],[sisprod],[siscons],[pdigemp],[pdigpeg],[pprnema],[pprnemi],[pigupue],[centcpa],[centcpo],[centtri],[actinve],[codince],[porinse],[porindi],[scrapx],[scraprx],[scrapc],[stspues]"
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return "CIDAV"
        End Get
    End Property

    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            Return _PrimaryKeyFields
        End Get
    End Property

    Public Overrides ReadOnly Property TableName() As String
        Get
            Return "sppuesf0"
        End Get
    End Property

    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property

    Public Overrides ReadOnly Property AllFieldsList() As List(Of String)
        Get
            Return _AllFieldsList
        End Get
    End Property

    Public Overrides ReadOnly Property FieldDbTypes() As Dictionary(Of String, DbType)
        Get
            Return _FieldDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Get
            Return _FieldEnums
        End Get
    End Property

    Public Overrides ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Get
            Return _FieldLengths
        End Get
    End Property

    Public Overrides ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Get
            Return _FieldNativeDbTypes
        End Get
    End Property

    Public Overrides ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Get
            Return _FieldPermissionKeys
        End Get
    End Property

    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Get
            Dim llEvaluated As Boolean = _AreCustomDescriptorsEvaluated
            _AreCustomDescriptorsEvaluated = True
            Return llEvaluated
        End Get
    End Property

    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Get
            Return _PropertyDescriptors
        End Get
    End Property

#End Region

#Region " Overridden Methods "

    Protected Overrides Function CreateTableSchema() As DataColumn()
        Dim loColumns(25) As DataColumn
        loColumns(0) = New DataColumn("codpues", GetType(System.Decimal))
        loColumns(1) = New DataColumn("despues", GetType(System.String))
        loColumns(2) = New DataColumn("ncopues", GetType(System.String))
        loColumns(3) = New DataColumn("desoper", GetType(System.String))
        loColumns(4) = New DataColumn("puestra", GetType(System.String))
        loColumns(5) = New DataColumn("tipnomi", GetType(System.Decimal))
        loColumns(6) = New DataColumn("codtari", GetType(System.Decimal))
        loColumns(7) = New DataColumn("portari", GetType(System.Decimal))
        loColumns(8) = New DataColumn("sisprod", GetType(System.Boolean))
        loColumns(9) = New DataColumn("siscons", GetType(System.Boolean))
        loColumns(10) = New DataColumn("pdigemp", GetType(System.Boolean))
        loColumns(11) = New DataColumn("pdigpeg", GetType(System.Boolean))
        loColumns(12) = New DataColumn("pprnema", GetType(System.Decimal))
        loColumns(13) = New DataColumn("pprnemi", GetType(System.Decimal))
        loColumns(14) = New DataColumn("pigupue", GetType(System.Boolean))
        loColumns(15) = New DataColumn("centcpa", GetType(System.Boolean))
        loColumns(16) = New DataColumn("centcpo", GetType(System.Boolean))
        loColumns(17) = New DataColumn("centtri", GetType(System.Boolean))
        loColumns(18) = New DataColumn("actinve", GetType(System.Boolean))
        loColumns(19) = New DataColumn("codince", GetType(System.Decimal))
        loColumns(20) = New DataColumn("porinse", GetType(System.Decimal))
        loColumns(21) = New DataColumn("porindi", GetType(System.Decimal))
        loColumns(22) = New DataColumn("scrapx", GetType(System.String))
        loColumns(23) = New DataColumn("scraprx", GetType(System.String))
        loColumns(24) = New DataColumn("scrapc", GetType(System.String))
        loColumns(25) = New DataColumn("stspues", GetType(System.String))
        Return loColumns
    End Function

    Protected Overloads Sub AddBrokenRule(ByVal Field As PuestoFieldNames, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(Field, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As PuestoFieldNames, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
    End Sub

    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

    Public Overrides Function GetFieldEnumType() As System.Type
        Return GetType(PuestoFieldNames)
    End Function

    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As PermissionInfo) As CheckFieldSecurityEventArgsBase
        Return New CheckFieldSecurityEventArgs(Of PuestoFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)
        RaiseEvent CheckFieldSecurity(Me, CType(e, CheckFieldSecurityEventArgs(Of PuestoFieldNames)))
    End Sub

#End Region

#Region " Events "

    Public Delegate Sub CheckFieldSecurityEventHandler(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of PuestoFieldNames))

    Public Event CheckFieldSecurity As CheckFieldSecurityEventHandler

#End Region

#Region " Field Properties "

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("codpues"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property codpues() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("codpues"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("codpues") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("despues"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property despues() As System.String
        Get
            Return CType(Me.CurrentRow.Item("despues"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("despues") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("ncopues"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property ncopues() As System.String
        Get
            Return CType(Me.CurrentRow.Item("ncopues"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("ncopues") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("desoper"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property desoper() As System.String
        Get
            Return CType(Me.CurrentRow.Item("desoper"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("desoper") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("puestra"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property puestra() As System.String
        Get
            Return CType(Me.CurrentRow.Item("puestra"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("puestra") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("tipnomi"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property tipnomi() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("tipnomi"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("tipnomi") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("codtari"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property codtari() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("codtari"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("codtari") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("portari"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property portari() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("portari"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("portari") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("sisprod"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property sisprod() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("sisprod"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("sisprod") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("siscons"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property siscons() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("siscons"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("siscons") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("pdigemp"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property pdigemp() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("pdigemp"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("pdigemp") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("pdigpeg"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property pdigpeg() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("pdigpeg"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("pdigpeg") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("pprnema"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property pprnema() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("pprnema"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("pprnema") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("pprnemi"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property pprnemi() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("pprnemi"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("pprnemi") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("pigupue"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property pigupue() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("pigupue"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("pigupue") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("centcpa"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property centcpa() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("centcpa"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("centcpa") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("centcpo"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property centcpo() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("centcpo"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("centcpo") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("centtri"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property centtri() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("centtri"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("centtri") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("actinve"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property actinve() As System.Boolean
        Get
            Return CType(Me.CurrentRow.Item("actinve"), System.Boolean)
        End Get
        Set(ByVal value As System.Boolean)
            Me.CurrentRow.Item("actinve") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("codince"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property codince() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("codince"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("codince") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("porinse"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property porinse() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("porinse"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("porinse") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("porindi"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property porindi() As System.Decimal
        Get
            Return CType(Me.CurrentRow.Item("porindi"), System.Decimal)
        End Get
        Set(ByVal value As System.Decimal)
            Me.CurrentRow.Item("porindi") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("scrapx"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property scrapx() As System.String
        Get
            Return CType(Me.CurrentRow.Item("scrapx"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("scrapx") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("scraprx"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property scraprx() As System.String
        Get
            Return CType(Me.CurrentRow.Item("scraprx"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("scraprx") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("scrapc"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property scrapc() As System.String
        Get
            Return CType(Me.CurrentRow.Item("scrapc"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("scrapc") = value
        End Set
    End Property

    <Browsable(False), BusinessFieldDisplayInEditor(), Description("stspues"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property stspues() As System.String
        Get
            Return CType(Me.CurrentRow.Item("stspues"), System.String)
        End Get
        Set(ByVal value As System.String)
            Me.CurrentRow.Item("stspues") = value
        End Set
    End Property

#End Region

#Region " Shared Constructor "

    Shared Sub New()
        _PropertyDescriptors = New PropertyDescriptorDictionary(31)
        _PropertyDescriptors.Add("codpues", New Field_codpues_Descriptor())
        _PropertyDescriptors.Add("despues", New Field_despues_Descriptor())
        _PropertyDescriptors.Add("ncopues", New Field_ncopues_Descriptor())
        _PropertyDescriptors.Add("desoper", New Field_desoper_Descriptor())
        _PropertyDescriptors.Add("puestra", New Field_puestra_Descriptor())
        _PropertyDescriptors.Add("tipnomi", New Field_tipnomi_Descriptor())
        _PropertyDescriptors.Add("codtari", New Field_codtari_Descriptor())
        _PropertyDescriptors.Add("portari", New Field_portari_Descriptor())
        _PropertyDescriptors.Add("sisprod", New Field_sisprod_Descriptor())
        _PropertyDescriptors.Add("siscons", New Field_siscons_Descriptor())
        _PropertyDescriptors.Add("pdigemp", New Field_pdigemp_Descriptor())
        _PropertyDescriptors.Add("pdigpeg", New Field_pdigpeg_Descriptor())
        _PropertyDescriptors.Add("pprnema", New Field_pprnema_Descriptor())
        _PropertyDescriptors.Add("pprnemi", New Field_pprnemi_Descriptor())
        _PropertyDescriptors.Add("pigupue", New Field_pigupue_Descriptor())
        _PropertyDescriptors.Add("centcpa", New Field_centcpa_Descriptor())
        _PropertyDescriptors.Add("centcpo", New Field_centcpo_Descriptor())
        _PropertyDescriptors.Add("centtri", New Field_centtri_Descriptor())
        _PropertyDescriptors.Add("actinve", New Field_actinve_Descriptor())
        _PropertyDescriptors.Add("codince", New Field_codince_Descriptor())
        _PropertyDescriptors.Add("porinse", New Field_porinse_Descriptor())
        _PropertyDescriptors.Add("porindi", New Field_porindi_Descriptor())
        _PropertyDescriptors.Add("scrapx", New Field_scrapx_Descriptor())
        _PropertyDescriptors.Add("scraprx", New Field_scraprx_Descriptor())
        _PropertyDescriptors.Add("scrapc", New Field_scrapc_Descriptor())
        _PropertyDescriptors.Add("stspues", New Field_stspues_Descriptor())

        _AllFieldsList = New List(Of String)(26)
        _AllFieldsList.Add("codpues")
        _AllFieldsList.Add("despues")
        _AllFieldsList.Add("ncopues")
        _AllFieldsList.Add("desoper")
        _AllFieldsList.Add("puestra")
        _AllFieldsList.Add("tipnomi")
        _AllFieldsList.Add("codtari")
        _AllFieldsList.Add("portari")
        _AllFieldsList.Add("sisprod")
        _AllFieldsList.Add("siscons")
        _AllFieldsList.Add("pdigemp")
        _AllFieldsList.Add("pdigpeg")
        _AllFieldsList.Add("pprnema")
        _AllFieldsList.Add("pprnemi")
        _AllFieldsList.Add("pigupue")
        _AllFieldsList.Add("centcpa")
        _AllFieldsList.Add("centcpo")
        _AllFieldsList.Add("centtri")
        _AllFieldsList.Add("actinve")
        _AllFieldsList.Add("codince")
        _AllFieldsList.Add("porinse")
        _AllFieldsList.Add("porindi")
        _AllFieldsList.Add("scrapx")
        _AllFieldsList.Add("scraprx")
        _AllFieldsList.Add("scrapc")
        _AllFieldsList.Add("stspues")

        _FieldDbTypes = New Dictionary(Of String, DbType)(26)
        _FieldDbTypes.Add("codpues", DbType.Decimal)
        _FieldDbTypes.Add("despues", DbType.AnsiString)
        _FieldDbTypes.Add("ncopues", DbType.AnsiString)
        _FieldDbTypes.Add("desoper", DbType.AnsiString)
        _FieldDbTypes.Add("puestra", DbType.AnsiString)
        _FieldDbTypes.Add("tipnomi", DbType.Decimal)
        _FieldDbTypes.Add("codtari", DbType.Decimal)
        _FieldDbTypes.Add("portari", DbType.Decimal)
        _FieldDbTypes.Add("sisprod", DbType.Boolean)
        _FieldDbTypes.Add("siscons", DbType.Boolean)
        _FieldDbTypes.Add("pdigemp", DbType.Boolean)
        _FieldDbTypes.Add("pdigpeg", DbType.Boolean)
        _FieldDbTypes.Add("pprnema", DbType.Decimal)
        _FieldDbTypes.Add("pprnemi", DbType.Decimal)
        _FieldDbTypes.Add("pigupue", DbType.Boolean)
        _FieldDbTypes.Add("centcpa", DbType.Boolean)
        _FieldDbTypes.Add("centcpo", DbType.Boolean)
        _FieldDbTypes.Add("centtri", DbType.Boolean)
        _FieldDbTypes.Add("actinve", DbType.Boolean)
        _FieldDbTypes.Add("codince", DbType.Decimal)
        _FieldDbTypes.Add("porinse", DbType.Decimal)
        _FieldDbTypes.Add("porindi", DbType.Decimal)
        _FieldDbTypes.Add("scrapx", DbType.AnsiString)
        _FieldDbTypes.Add("scraprx", DbType.AnsiString)
        _FieldDbTypes.Add("scrapc", DbType.AnsiString)
        _FieldDbTypes.Add("stspues", DbType.AnsiString)

        _FieldEnums = New BusinessLayerFieldEnumDictionary(27)
        _FieldEnums.Add("codpues", PuestoFieldNames.codpues)
        _FieldEnums.Add("despues", PuestoFieldNames.despues)
        _FieldEnums.Add("ncopues", PuestoFieldNames.ncopues)
        _FieldEnums.Add("desoper", PuestoFieldNames.desoper)
        _FieldEnums.Add("puestra", PuestoFieldNames.puestra)
        _FieldEnums.Add("tipnomi", PuestoFieldNames.tipnomi)
        _FieldEnums.Add("codtari", PuestoFieldNames.codtari)
        _FieldEnums.Add("portari", PuestoFieldNames.portari)
        _FieldEnums.Add("sisprod", PuestoFieldNames.sisprod)
        _FieldEnums.Add("siscons", PuestoFieldNames.siscons)
        _FieldEnums.Add("pdigemp", PuestoFieldNames.pdigemp)
        _FieldEnums.Add("pdigpeg", PuestoFieldNames.pdigpeg)
        _FieldEnums.Add("pprnema", PuestoFieldNames.pprnema)
        _FieldEnums.Add("pprnemi", PuestoFieldNames.pprnemi)
        _FieldEnums.Add("pigupue", PuestoFieldNames.pigupue)
        _FieldEnums.Add("centcpa", PuestoFieldNames.centcpa)
        _FieldEnums.Add("centcpo", PuestoFieldNames.centcpo)
        _FieldEnums.Add("centtri", PuestoFieldNames.centtri)
        _FieldEnums.Add("actinve", PuestoFieldNames.actinve)
        _FieldEnums.Add("codince", PuestoFieldNames.codince)
        _FieldEnums.Add("porinse", PuestoFieldNames.porinse)
        _FieldEnums.Add("porindi", PuestoFieldNames.porindi)
        _FieldEnums.Add("scrapx", PuestoFieldNames.scrapx)
        _FieldEnums.Add("scraprx", PuestoFieldNames.scraprx)
        _FieldEnums.Add("scrapc", PuestoFieldNames.scrapc)
        _FieldEnums.Add("stspues", PuestoFieldNames.stspues)
        _FieldEnums.Add("CUSTOM_FIELD", PuestoFieldNames.CUSTOM_FIELD)

        _FieldLengths = New Dictionary(Of String, Integer)(26)
        _FieldLengths.Add("codpues", 0)
        _FieldLengths.Add("despues", 25)
        _FieldLengths.Add("ncopues", 10)
        _FieldLengths.Add("desoper", 20)
        _FieldLengths.Add("puestra", 1)
        _FieldLengths.Add("tipnomi", 0)
        _FieldLengths.Add("codtari", 0)
        _FieldLengths.Add("portari", 0)
        _FieldLengths.Add("sisprod", 0)
        _FieldLengths.Add("siscons", 0)
        _FieldLengths.Add("pdigemp", 0)
        _FieldLengths.Add("pdigpeg", 0)
        _FieldLengths.Add("pprnema", 0)
        _FieldLengths.Add("pprnemi", 0)
        _FieldLengths.Add("pigupue", 0)
        _FieldLengths.Add("centcpa", 0)
        _FieldLengths.Add("centcpo", 0)
        _FieldLengths.Add("centtri", 0)
        _FieldLengths.Add("actinve", 0)
        _FieldLengths.Add("codince", 0)
        _FieldLengths.Add("porinse", 0)
        _FieldLengths.Add("porindi", 0)
        _FieldLengths.Add("scrapx", 1)
        _FieldLengths.Add("scraprx", 1)
        _FieldLengths.Add("scrapc", 1)
        _FieldLengths.Add("stspues", 2)

        _FieldNativeDbTypes = New Dictionary(Of String, Integer)(26)
        _FieldNativeDbTypes.Add("codpues", 131)
        _FieldNativeDbTypes.Add("despues", 201)
        _FieldNativeDbTypes.Add("ncopues", 201)
        _FieldNativeDbTypes.Add("desoper", 201)
        _FieldNativeDbTypes.Add("puestra", 201)
        _FieldNativeDbTypes.Add("tipnomi", 131)
        _FieldNativeDbTypes.Add("codtari", 131)
        _FieldNativeDbTypes.Add("portari", 131)
        _FieldNativeDbTypes.Add("sisprod", 11)
        _FieldNativeDbTypes.Add("siscons", 11)
        _FieldNativeDbTypes.Add("pdigemp", 11)
        _FieldNativeDbTypes.Add("pdigpeg", 11)
        _FieldNativeDbTypes.Add("pprnema", 131)
        _FieldNativeDbTypes.Add("pprnemi", 131)
        _FieldNativeDbTypes.Add("pigupue", 11)
        _FieldNativeDbTypes.Add("centcpa", 11)
        _FieldNativeDbTypes.Add("centcpo", 11)
        _FieldNativeDbTypes.Add("centtri", 11)
        _FieldNativeDbTypes.Add("actinve", 11)
        _FieldNativeDbTypes.Add("codince", 131)
        _FieldNativeDbTypes.Add("porinse", 131)
        _FieldNativeDbTypes.Add("porindi", 131)
        _FieldNativeDbTypes.Add("scrapx", 201)
        _FieldNativeDbTypes.Add("scraprx", 201)
        _FieldNativeDbTypes.Add("scrapc", 201)
        _FieldNativeDbTypes.Add("stspues", 201)

        _FieldPermissionKeys = New Dictionary(Of String, String)(26)
    End Sub

#End Region

#Region " Field Names Enum "

    Public Enum PuestoFieldNames As Integer
        codpues = 0
        despues = 1
        ncopues = 2
        desoper = 3
        puestra = 4
        tipnomi = 5
        codtari = 6
        portari = 7
        sisprod = 8
        siscons = 9
        pdigemp = 10
        pdigpeg = 11
        pprnema = 12
        pprnemi = 13
        pigupue = 14
        centcpa = 15
        centcpo = 16
        centtri = 17
        actinve = 18
        codince = 19
        porinse = 20
        porindi = 21
        scrapx = 22
        scraprx = 23
        scrapc = 24
        stspues = 25
        CUSTOM_FIELD = 26
    End Enum

#End Region

#Region " Puesto CFD Descriptors "

    Private Class Field_codpues_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("codpues")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).codpues
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).codpues = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_despues_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("despues")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).despues
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).despues = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_ncopues_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("ncopues")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).ncopues
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).ncopues = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_desoper_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("desoper")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).desoper
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).desoper = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_puestra_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("puestra")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).puestra
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).puestra = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_tipnomi_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("tipnomi")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).tipnomi
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).tipnomi = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_codtari_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("codtari")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).codtari
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).codtari = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_portari_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("portari")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).portari
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).portari = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_sisprod_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("sisprod")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).sisprod
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).sisprod = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_siscons_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("siscons")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).siscons
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).siscons = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_pdigemp_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("pdigemp")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).pdigemp
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).pdigemp = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_pdigpeg_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("pdigpeg")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).pdigpeg
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).pdigpeg = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_pprnema_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("pprnema")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).pprnema
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).pprnema = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_pprnemi_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("pprnemi")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).pprnemi
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).pprnemi = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_pigupue_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("pigupue")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).pigupue
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).pigupue = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_centcpa_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("centcpa")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).centcpa
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).centcpa = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_centcpo_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("centcpo")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).centcpo
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).centcpo = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_centtri_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("centtri")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).centtri
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).centtri = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_actinve_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Boolean)

        Public Sub New()
            MyBase.New("actinve")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).actinve
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).actinve = CType(Value, System.Boolean)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_codince_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("codince")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).codince
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).codince = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_porinse_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("porinse")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).porinse
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).porinse = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_porindi_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.Decimal)

        Public Sub New()
            MyBase.New("porindi")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).porindi
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).porindi = CType(Value, System.Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_scrapx_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("scrapx")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).scrapx
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).scrapx = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_scraprx_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("scraprx")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).scraprx
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).scraprx = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_scrapc_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("scrapc")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).scrapc
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).scrapc = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

    Private Class Field_stspues_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As System.Type = GetType(System.String)

        Public Sub New()
            MyBase.New("stspues")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Puesto).stspues
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Puesto).stspues = CType(Value, System.String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return Me._PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return Puesto._ComponentType
            End Get
        End Property
    End Class

#End Region

End Class
