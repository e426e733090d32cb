' Holds part of a Windows Forms form class: controls exposed WithEvents, private working fields, a
' constructor that builds the controls, and a Dispose override that frees the component container
' before the base form cleans up.
Imports System.Data.SqlClient
Imports Rex = System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography
Imports System.Text
Imports CrystalDecisions.Shared


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class tBills
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents delZero As System.Windows.Forms.ToolStripButton
    Friend WithEvents customer As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents orderTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amountInStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents insCaption As System.Windows.Forms.Label
    Friend WithEvents InsTotal As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents confirmIt As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dawam As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents emptStock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents delIyemPerm As System.Windows.Forms.ToolStripMenuItem

    Private indox As Integer
    ''' <summary>
    ''' Both tables are created with the form, so they start empty but are never Nothing.
    ''' </summary>
    Dim UpdatedDT As New DataTable
    Dim PrintDT As New DataTable
    Dim stockFlag As Boolean = False
    Dim subFlag As Boolean = False
    Dim MySource As New AutoCompleteStringCollection
    ''' <summary>
    ''' This Integer has no initializer, so it starts at zero.
    ''' </summary>
    Dim confirmFlag As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's Dispose run even if freeing the components throws.
        Try
            ' AndAlso skips the container when it is Nothing, and nothing here is freed when
            ' disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
