' Business object for the sppuesf0 table. Every constructor runs the base constructor, then
' InitializeComponent, then AddHandlers, so rule checks and defaults are wired however the object
' is created; FillAll loads all rows.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.DataAccess
Imports MicroFour.StrataFrame.Security
Imports MicroFour.StrataFrame.Configuration

Partial Class Puesto
    Inherits MicroFour.StrataFrame.Business.BusinessLayer

#Region " Constructors "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        AddHandlers()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As IContainer)
        MyBase.New()

        ' This call is required by the Windows.Forms Form Designer.
        Container.Add(Me)
        InitializeComponent()

        AddHandlers()
    End Sub

    ''' <summary>
    ''' Deserialization path still attaches both handlers.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)

        InitializeComponent()

        AddHandlers()
    End Sub

    Private Sub AddHandlers()
        AddHandler CheckRulesOnCurrentRow, AddressOf Puesto_CheckRulesOnCurrentRow
        AddHandler SetDefaultValues, AddressOf Puesto_SetDefaultValues
    End Sub

#End Region

#Region " Methods "

    Public Sub FillAll()
        ' No filter, so every row and column of sppuesf0 is loaded.
        Me.FillDataTable("select * from sppuesf0")
    End Sub

#End Region

#Region " Business Rules "
    ''' <summary>
    ''' Empty, so rule checks never fail the current row.
    ''' </summary>
    Private Sub Puesto_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)

    End Sub

#End Region

    ''' <summary>
    ''' Empty, so new rows get no values set here.
    ''' </summary>
    Private Sub Puesto_SetDefaultValues()

        'This event handler sets the default values for a newly added row.

    End Sub

End Class
