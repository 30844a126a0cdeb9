Imports System.Data.OleDb

Module MainModule
    Public cn As New OleDbConnection
    Public cmd As New OleDbCommand
    Public ad As New OleDbDataAdapter
    Public Dr As OleDbDataReader = New OleDbDataReader()
    Public ds As New DataSet
    Public dbs As New DataSet
    Public Employer As String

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
        Dim digits As New String(box.Text.Where(Function(c) Char.IsDigit(c)).ToArray())
        If digits <> box.Text Then box.Text = digits : box.SelectionStart = digits.Length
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
End Module
