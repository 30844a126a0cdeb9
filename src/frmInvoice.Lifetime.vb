' Holds the invoice form's per-instance state: price and tax lists, loading and click flags, and
' autocomplete collections. It also holds the constructor, which builds the controls, and Dispose,
' which releases the designer component container before the base form.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim AInsPrice, AGrpPrice, AServicePrice, ATax1, Atax2, ABPrice, ATPrice, Tax1Txt, Tax2Txt As New ArrayList
    Dim Checked As Boolean = False
    Dim Out As Boolean = False
    Dim Loads As Boolean = True
    Dim Loading As Boolean = True
    Dim OnLoadMe As Boolean = True
    Dim OnLoading As Boolean = True
    Dim Clear As Boolean = False
    Dim APrice As New ArrayList
    Dim ATreatId, AInvId As New ArrayList
    Dim Clicks As Boolean = False
    Dim fload As Integer = 0
    Dim fload5 As Integer = 0
    Dim Type As Byte = 0
    Public CustomerID As Integer = 0
    Dim ColMenuCat As New AutoCompleteStringCollection
    Dim ColMenuCatId As New AutoCompleteStringCollection
    Dim TaxType As Byte = 0

    ''' <summary>
    ''' Field initializers above have already run when this body starts, so the lists and flags
    ''' exist before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block means MyBase.Dispose still runs if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
