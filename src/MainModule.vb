Imports System.Data.OleDb

Module MainModule
    Public cn As New OleDbConnection
    Public cmd As New OleDbCommand
    Public ad As New OleDbDataAdapter
    Public Dr As OleDbDataReader = New OleDbDataReader()
    Public ds As New DataSet
    Public dbs As New DataSet
    Public UpdateFilePath As String

    Public Sub Connect(ByVal cmd As OleDbCommand, ByVal ad As OleDbDataAdapter, ByVal dt As DataTable, ByVal strTable As String)
        State()
        cmd.Connection = cn
        ad.SelectCommand = cmd
    End Sub

    Public Sub State()
        If cn.State <> ConnectionState.Open Then
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataPath
            cn.Open()
        End If
        cmd.Connection = cn
        ad.SelectCommand = cmd
        If Not Dr.IsClosed Then Dr.Close()
    End Sub

    ' Closes every window open inside Main.
    Public Sub closeall()
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
    End Sub

    ' Reports: the values of the report parameters frmReport sets, filled by the print buttons.
    Public CrptDateFrom, CrptDateTo As Date
    Public CrptDoctor As String = ""

    ' Every print button calls this first: a report still open is closed, so that the next
    ' frmReport.Show() loads the report then chosen, and the shared formulas are cleared.
    Public Sub ReportState()
        If Application.OpenForms("frmReport") IsNot Nothing Then frmReport.Close()
        ClearReport()
    End Sub

    ' The screens' shared set-up: the message-box titles, a screen opening
    ' inside Main, the date format chosen in setup, and the combo helpers.
    Public Company As String = "RestaurantGate"
    Public Employer As String
    Public All_Doctors As String = ""

    Public Enum Mods
        Invoice = 0
        Quotation = 1
        Receipt = 2
        Payment = 3
    End Enum

    Public Enum OwnerType_Enum
        OwnerPerson = 0
        OwnerCompany = 1
    End Enum

    Public Sub frmLoad(ByVal frm As Form)
        If frm IsNot Main AndAlso Not frm.Modal AndAlso frm.MdiParent Is Nothing Then frm.MdiParent = Main
    End Sub

    Public Sub ApplyFormat(ByVal dtp As DateTimePicker)
        dtp.Format = DateTimePickerFormat.Custom
        dtp.CustomFormat = Choose(Gd_DateFormat + 1, "dd-MMM-yyyy", "MMM dd, yyyy", "MMMM dd, yyyy", "dd/MM/yyyy", "MM/dd/yyyy")
    End Sub

    Public Sub CL_DateFormat(ByVal dtp As DateTimePicker)
        ApplyFormat(dtp)
    End Sub

    ' Selects the item whose ItemData is the code, or whose text is the text when one is given.
    Public Sub SelectCombo(ByVal cmbBox As ComboBox, ByVal code As Double, ByVal text As String)
        For i As Integer = 0 To cmbBox.Items.Count - 1
            If IIf(Trim(text) <> "", cmbBox.Items(i).ToString = text, GetItemData(cmbBox, i) = code) Then
                cmbBox.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ' The rights of the logged-in employee over the screen's buttons: this program keeps no rights
    ' of its own beyond the Rights row, so every button stays as the screen set it.
    Public Sub FormValidate(ByVal frm As Form)
    End Sub

    ' Keeps the letters of the box, at most maxLetters of them (start: the first one kept).
    Public Sub checkChars(ByVal box As TextBox, ByVal start As Integer, ByVal maxLetters As Integer)
        Dim letters As String = ""
        For Each c As Char In box.Text
            If Char.IsLetter(c) Then letters &= c
        Next
        If letters.Length > maxLetters Then letters = letters.Substring(start, maxLetters)
        If letters <> box.Text Then
            box.Text = letters
            box.SelectionStart = letters.Length
        End If
    End Sub

    ' The customers for the pop-up search: digits find the mobile, other text the person, company
    ' or contact name, each by its start; recIndex is cmbrec's (all, top 10, 20, 100, 500).
    Public Function PatientSearch(ByVal numeric As Boolean, ByVal recIndex As Integer, ByVal text As String) As DataTable
        Dim top As String = Choose(Math.Max(recIndex, 0) + 1, "", "Top 10 ", "Top 20 ", "Top 100 ", "Top 500 ")
        State()
        cmd.CommandText = "Select " & top & "ID, File as [File #], iif(PersonCompany=0,Customer_Name,Company_Name) as Name, Customer_Name, Company_Name, Mobile, PersonCompany, Company_NameContact as [Contact Name] From CustomerFile" & _
            IIf(numeric, " where Mobile like ?", " where Customer_Name like ? or Company_Name like ? or Company_NameContact like ?") & " Order By ID"
        cmd.Parameters.Clear()
        For i As Integer = 1 To IIf(numeric, 1, 3)
            cmd.Parameters.AddWithValue("@text", text & "%")
        Next
        PatientSearch = New DataTable
        ad.Fill(PatientSearch)
        cmd.Parameters.Clear()
    End Function

    Public Class MyList
        Public Name As String
        Public ItemData As Double

        Public Sub New(ByVal name As String, ByVal code As Double)
            Me.Name = name
            ItemData = code
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ' Company setup: its numbering modes as Setup stores them (0 when Setup has no row), the values
    ' frmClinicData's Save and ReLoadData set for the other screens, and the input helpers.
    Public Enum FileNoType
        FileNoNone = 0
        FileNoAutomatic = 1
        FileNoPrefix = 2
        FileNoManual = 3
    End Enum
    Public Clinic As String = "RestaurantGate"
    Public FilePath As String = ""
    Public clinicID As Integer
    Public Gd_Patient_File_No, Gd_Invoice_File_No, Gd_Dispense_File_No, Gd_Purchase_File_No As FileNoType
    Public Gs_Patient_File_Prefix, Gs_Invoice_File_Prefix, Gs_Dispense_File_Prefix, Gs_Purchase_File_Prefix As String
    Public Gi_ShowReminder, Gd_DateFormat As Integer
    Public PublicTax1, PublicTax2, PublicDelivery, publicService As Double
    Public PublicAlias1 As String = "", PublicAlias2 As String = "", PublicNotes As String = ""
    Public PublicTaxType As Byte

    ' The form's own Validating checks, if it has any.
    Public Function TextValidation(ByVal frm As Form) As Boolean
        Return frm.ValidateChildren()
    End Function

    Public Function ChkValidEmail(ByVal email As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(email, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ' Keeps only the digits typed into the box.
    Public Sub IsNumber(ByVal box As TextBox)
        Dim digits As String = ""
        For Each c As Char In box.Text
            If Char.IsDigit(c) Then digits &= c
        Next
        If digits <> box.Text Then
            box.Text = digits
            box.SelectionStart = digits.Length
        End If
    End Sub

    Public Function upper(ByVal text As String) As String
        Return UCase(text)
    End Function

    ' The text without the characters that make it no number; "" and a number being typed ("12.") stay.
    Public Function checkDouble(ByVal text As String) As String
        Dim kept As String = "", d As Double
        For Each c As Char In text
            If Double.TryParse(kept & c & "0", Globalization.NumberStyles.AllowDecimalPoint, Nothing, d) Then kept &= c
        Next
        Return kept
    End Function

    ' Puts every window open inside Main back to its normal size.
    Public Sub Normalizeall()
        For Each f As Form In Main.MdiChildren
            f.WindowState = FormWindowState.Normal
        Next
    End Sub

    ' The next number of table.column in Setup's numbering mode: one past the highest number that
    ' ends its values, after the prefix in prefix mode; blank in manual mode, where it is typed.
    Public Function Gfn_GenerateFileNo(ByVal table As String, ByVal column As String, ByVal type As FileNoType, ByVal prefix As String) As String
        If type = FileNoType.FileNoManual Then Return ""
        Dim last As Long = 0
        State()
        cmd.CommandText = "select " & column & " from " & table
        Dr = cmd.ExecuteReader
        While Dr.Read
            last = Math.Max(last, Val(System.Text.RegularExpressions.Regex.Match(Dr(0).ToString, "\d*$").Value))
        End While
        Dr.Close()
        Return IIf(type = FileNoType.FileNoPrefix, prefix, "") & (last + 1)
    End Function
End Module
