Option Explicit On
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbGroPrice As System.Windows.Forms.RadioButton
    Friend WithEvents cbGroupsAll As System.Windows.Forms.CheckBox
    Friend WithEvents cbGroups As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbse As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents gridTreatment As System.Windows.Forms.DataGridView
    Friend WithEvents errProviderCat As System.Windows.Forms.ErrorProvider
    Friend WithEvents Txtcode As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdNoneSmoking As System.Windows.Forms.RadioButton
    Friend WithEvents RdSmoking As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtzone As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmorder As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tvExpenses As System.Windows.Forms.TreeView
    Friend WithEvents cmdCat As System.Windows.Forms.Button
    Friend WithEvents catName As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

    Dim treatmentID As Integer = 0
    Dim specialityID As Integer = 0
    Dim countPoint As Integer = 0
    Dim iPut As Boolean = False
    Dim treatN As String = ""
    ''' <summary>
    ''' These two have no initializer, so they start at the Integer default of 0.
    ''' </summary>
    Dim gat As Integer
    Dim grtype As Integer
    Dim OnLoadMe As Boolean = True

    ''' <summary>
    ''' These arrays are declared without a size, so they are Nothing until a ReDim. Reading or
    ''' indexing them before that throws.
    ''' </summary>
    Private nodesID() As Integer
    Private nodesParentID() As Integer
    Private nodesText() As String
    Private nodesCode() As String
    Private parentID As Integer
    ''' <summary>
    ''' This starts at -1, one below the first index of a zero-based array.
    ''' </summary>
    Private nodesCount As Integer = -1
    ''' <summary>
    ''' Unlike the String fields above, which start as "", this one is Nothing until something
    ''' assigns it.
    ''' </summary>
    Public Exp_Code As String
    Private sss As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control is Nothing before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
