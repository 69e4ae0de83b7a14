' Declares part of a Telerik RadForm class. The constructor builds the controls, and Dispose
' releases the component container before the base form. The class holds WithEvents buttons, text
' boxes, group boxes, labels and a help panel, along with string, integer, SQL Server and
' column-list fields that start empty, at zero or as Nothing.
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RadFormCriarConn
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws.
        Try
            ' Components are disposed only on an explicit Dispose call and only when a container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadButton13 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton12 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox29 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadTextBox12 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadGroupBox28 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadTextBox11 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadButton14 As Telerik.WinControls.UI.RadButton
    Friend WithEvents PainelAjuda As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadGroupBox31 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox30 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button


    ''' <summary>
    ''' Unlike the strings around it, tipoBaseDados has no initializer, so it starts as Nothing.
    ''' </summary>
    Dim tipoBaseDados As String
    Dim descricaoBaseDados As String = ""

    Public userPathConfig As String = ""


    Private strConn As String = ""
    Private lastPage As Integer = 0

    Dim choosenTable As String = ""
    Private Const TIPPEDIDO As String = "TIPPEDIDO"

    ''' <summary>
    ''' The connection, command and reader start as Nothing.
    ''' </summary>
    Dim SqlCon As SqlConnection
    Dim SqlCom As SqlCommand
    Dim SqlDR As SqlDataReader

    Private smsClass As New IteSmsClass()


    ''' <summary>
    ''' The list is Nothing until assigned, unlike selectCommand below, which starts empty.
    ''' </summary>
    Private selectFields As List(Of ClassColumnName)
    Private selectCommand As String = ""


End Class
