' A Windows form for menu item records, backed by OleDb queries through the shared command object
' cmd. On load, lookup lists are filled from the items_menu, Treatments and menu_category tables,
' and then the form is reset. subGridView lists Treatments joined to their category, filtered by
' the search lists. It builds the same filters a second time as a Crystal Reports selection
' formula in Gs_SelectionFormula. Fill_TreeView builds a category tree from menu_category in
' Exp_Code order, and getAllParentsCode rebuilds a dotted code from the node Tags. State() is
' called before every use of cmd.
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
        ' Finally makes sure the base form is disposed even if disposing the component list
        ' throws.
        Try
            ' The component list is disposed only on an explicit Dispose, where disposing is True,
            ' and not on the finalizer path.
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
    Dim rowCatId As Integer
    Dim grtype As Integer
    Dim OnLoadMe As Boolean = True

    ''' <summary>
    ''' These four arrays run in parallel: index k in each describes the same category row.
    ''' nodesCount is the last filled index, so -1 means no rows have been read yet.
    ''' </summary>
    Private nodesID() As Integer
    Private nodesParentID() As Integer
    Private nodesText() As String
    Private nodesCode() As String
    Private parentID As Integer
    Private nodesCount As Integer = -1
    Public Exp_Code As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ' The order types, the search lists (the hidden clinic lists get their "-Select-" alone), then
    ' the new-item state with the first Item #, as Clear gives it.
    Private Sub frmTreatment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        ' An empty first entry is passed here, so unlike the other lists, index 0 of clbSpiciality
        ' is a real item.
        LoadCombo(clbSpiciality, "items_menu", "select iditems as code,items as name from items_menu order by items", "", 0)
        LoadCombo(CbSeService, "Treatments", "select treatid as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)
        LoadCombo(cmbSeSpeciality, "menu_category", "select CatId as code,Exp_Name as name from menu_category order by Exp_Name", "-Select-", 0)
        LoadCombo(cmorder, "items_menu", "select iditems as code,items as name from items_menu order by items", "-Select-", 0)
        cmbIns.Items.Add(New MyList("-Select-", 0))
        cmbSeIns.Items.Add(New MyList("-Select-", 0))
        cmbGroups.Items.Add(New MyList("-Select-", 0))
        cmbSeGroups.Items.Add(New MyList("-Select-", 0))
        ' This runs last so the lists are already filled when Clear sets them to index 0. Clear
        ' skips lists that have no items.
        cmdClear_Click(sender, e)
    End Sub

    Private Sub frmTreatment_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Normalizeall()
    End Sub

    ' The menu items with the search filters (item, category, order type), in the columns
    ' gridTreatment_CellClick1 reads; the report's selection formula follows the same filters.
    Private Sub subGridView()
        Dim Wh As String = ""
        Gs_SelectionFormula = ""
        ' cmd is shared, so parameters left over from other queries are removed first. OleDb "?"
        ' placeholders are positional, so each value below is added in the same order as its "?"
        ' in Wh.
        cmd.Parameters.Clear()
        ' Index 0 is the "-Select-" entry, which means no filter.
        If CbSeService.SelectedIndex > 0 Then
            Wh = " and Treatments.treatId=?"
            cmd.Parameters.AddWithValue("?", GetItemData(CbSeService))
            Gs_SelectionFormula = " and {Treatments.treatId}=" & GetItemData(CbSeService)
        End If
        If cmbSeSpeciality.SelectedIndex > 0 Then
            Wh = Wh & " and Treatments.Category=?"
            cmd.Parameters.AddWithValue("?", GetItemData(cmbSeSpeciality))
            Gs_SelectionFormula = Gs_SelectionFormula & " and {Treatments.Category}=" & GetItemData(cmbSeSpeciality)
        End If
        If cmorder.SelectedIndex > 0 Then
            Wh = Wh & " and Treatments.treatId in (select Treate_Id from Treate_Spec where Spec_Id=?)"
            cmd.Parameters.AddWithValue("?", GetItemData(cmorder))
            Gs_SelectionFormula = Gs_SelectionFormula & " and {Treate_Spec.Spec_Id}=" & GetItemData(cmorder)
        End If
        ' This removes the leading " and " (5 characters). For example, " and
        ' {Treatments.treatId}=3" becomes "{Treatments.treatId}=3".
        If Gs_SelectionFormula <> "" Then Gs_SelectionFormula = Mid(Gs_SelectionFormula, 6)
        Dim dt As New DataTable
        State()
        ' "where 1=1" lets every optional filter begin with " and", whether or not any other
        ' filter was chosen.
        cmd.CommandText = "select Treatments.treatId as ID, Treatments.Category as CatId, menu_category.Exp_Name as Category, Treatments.Code as [Item #], " & _
            "Treatments.treat_name as Menu, Treatments.treat_price as Price, Treatments.T_S_Id as [Order Types] " & _
            "from Treatments left join menu_category on Treatments.Category = menu_category.CatId where 1=1" & Wh & " order by Treatments.treat_name"
        ad.Fill(dt)
        ' The parameters are cleared again so the next query on cmd doesn't inherit them.
        cmd.Parameters.Clear()
        gridTreatment.DataSource = dt
    End Sub

    ' The category tree: each menu_category row into the node arrays and its node under its
    ' parent's (a parent's code begins its children's, so it sorts first); a node's Tag is its own
    ' part of the code.
    Private Sub Fill_TreeView(ByVal tv As TreeView)
        State()
        cmd.CommandText = "select CatId, Exp_Name, Exp_Code, Exp_Parent from menu_category order by Exp_Code"
        Dr = cmd.ExecuteReader
        While Dr.Read
            nodesCount += 1
            ' Every row grows all four arrays by one element, and Preserve keeps the rows read
            ' before it.
            ReDim Preserve nodesID(nodesCount), nodesParentID(nodesCount), nodesText(nodesCount), nodesCode(nodesCount)
            nodesID(nodesCount) = Dr("CatId")
            nodesParentID(nodesCount) = Dr("Exp_Parent")
            nodesText(nodesCount) = Dr("Exp_Name")
            nodesCode(nodesCount) = Dr("Exp_Code")
            Dim node As New TreeNode(nodesText(nodesCount))
            ' The node is named by its CatId so that children can find it with Nodes.Find.
            node.Name = nodesID(nodesCount)
            Dim parts() As String = Split(nodesCode(nodesCount), ".")
            ' For example, an Exp_Code of "2.5.1" gives a Tag of "1".
            node.Tag = parts(UBound(parts))
            ' The search covers all levels. For example, a child row with Exp_Parent 4 finds the
            ' node named "4". If no node has that name, the new node goes at the root.
            Dim parents() As TreeNode = tv.Nodes.Find(nodesParentID(nodesCount), True)
            If parents.Length > 0 Then parents(0).Nodes.Add(node) Else tv.Nodes.Add(node)
        End While
        Dr.Close()
        tv.ExpandAll()
    End Sub

    ' The category's Exp_Code: the parts of its own code and its parents', from the top down.
    Private Function getAllParentsCode(ByVal node As TreeNode) As String
        ' For example, a node tagged "1" under "5" under "2" gives "2.5.1".
        getAllParentsCode = node.Tag
        Do While node.Parent IsNot Nothing
            node = node.Parent
            getAllParentsCode = node.Tag & "." & getAllParentsCode
        Loop
    End Function

    ' Blanks the boxes, ticks and lists of the container and of the groups and panels inside it.
    Private Sub Clear(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then c.Text = ""
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            ' Only lists that have items are reset, because setting SelectedIndex to 0 on an empty
            ' list throws.
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).Items.Count > 0 Then CType(c, ComboBox).SelectedIndex = 0
            ' The recursion reaches controls nested inside any container, not only group boxes and
            ' panels.
            Clear(c)
        Next
    End Sub
End Class
