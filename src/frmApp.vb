' Shows one day's table bookings for one zone as a grid, opens the booking form for a clicked
' slot, and builds report filters for printing. The grid has a time column plus one column per
' table. Choosing a zone, changing the date or pressing refresh runs LoadTime. LoadTime calls
' BuildGrid for the header, adds one row per time slot from Setup, then runs DocHolidays,
' LoadAppointments and MergBreak in that order. All queries share cmd and the reader Dr, so steps
' close Dr before reusing cmd, and parameterised queries clear cmd.Parameters once the reader is
' open.
Imports System.Data.OleDb
Imports MSFlexGridLib
Public Class frmApp
#Region "Variables"
  ''' <summary>
  ''' Slot row numbers, counting from 1 under the header, whose start time falls inside the Setup
  ''' break. LoadTime fills the list and MergBreak reads it.
  ''' </summary>
  Dim BreakRow As New ArrayList
  Dim BreakColor As Color = Color.LightGray
  Dim DayOffColor As Color = Color.Pink
  Dim HolidayColor As Color = Color.DarkGreen
  Dim BooKedColor As Color = Color.LightGreen
  Dim WaitingColor As Color = Color.PaleTurquoise
  Dim CanceledColor As Color = Color.LightPink
  Dim CurrentDay As Color = Color.PeachPuff
  Dim GridColor As Color = Color.PaleGoldenrod
  ''' <summary>
  ''' Background for booked cells that have an invoice. The mouse-up handler compares a cell's back
  ''' color with it to disable the invoice button, so a status color equal to it would be treated
  ''' the same way.
  ''' </summary>
  Dim HasInvoice As Color = Color.Khaki
  ''' <summary>
  ''' Key of the zone selected in cmbZone, 0 while the "--Select-" entry is chosen. Several methods
  ''' read it again from the combo before use.
  ''' </summary>
  Dim ZoneID As Integer = 0
  Dim Holidays As Integer
  Dim DayOff As Integer
  Dim Vacations As Integer
  ''' <summary>
  ''' Filled by DocHolidays: ARHolidays with pairs of range bounds, ARDayOff with day names that
  ''' MergBreak reads.
  ''' </summary>
  Dim ARHolidays As New ArrayList
  Dim ARDayOff As New ArrayList
  ''' <summary>
  ''' Last data cell under the pointer, set by the mouse-move handler and read by the mouse-up
  ''' handler to know which cell was clicked. Both stay 0 until the pointer first passes a cell
  ''' outside the header row and time column.
  ''' </summary>
  Dim MoveCol As Integer
  Dim MoveRow As Integer
  Dim LoadingNow As Boolean = False
  Dim Dates(6) As Date
  Dim Apoint(,) As Object
  Dim ThisCol As Integer = 0
  ''' <summary>
  ''' Notes of the booking read in the mouse-up handler, passed on to the booking form.
  ''' </summary>
  Dim Notes As String = ""
  ''' <summary>
  ''' Comma-joined names of the employees linked to the selected zone, built by the zone handler for
  ''' the caption and handed to the booking form.
  ''' </summary>
  Dim StrEmployee As String = ""
  Dim StartDoc As Integer = 0
  Dim X As Integer
  ''' <summary>
  ''' Set by clicking a row in the customer search grid and reset to 0 on failure. A non-zero value
  ''' adds a customer filter in all three print handlers.
  ''' </summary>
  Dim CustomerID As Integer
  ''' <summary>
  ''' Chooses the PersonCompany filter and column set in subGridPatient: 0 selects person columns,
  ''' any other value selects company columns.
  ''' </summary>
  Dim [Type] As Byte
  Dim Ld_AppIds As Object
  Dim Lb_Loading As Boolean
  Dim Lb_AppLoaded As Boolean
  Dim Ld_Start As Double
#End Region

#Region "Methods"

  ''' <summary>
  ''' Runs on each refresh-timer tick and from the today handler. It reloads the zone list and
  ''' redraws nothing itself; any redraw comes from the zone combo's change handler.
  ''' </summary>
  Sub Lsub_Refresh()
    Cursor = Cursors.WaitCursor
    LoadCombo(cmbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones", "--Select-", ZoneID)
    If cmbZone.SelectedIndex = 0 And cmbZone.Items.Count > 1 Then
      ' The zone in view is selected again; with none, index 1, the first zone after
      ' "--Select-". When the index changes, the zone handler rebuilds the grid.
      cmbZone.SelectedIndex = 1
    End If
    ApplyFormat(DtPicker)
    Cursor = Cursors.Default
  End Sub

#End Region

#Region "Procedures"

  ''' <summary>
  ''' Closing this form also closes the booking detail form it opens.
  ''' </summary>
  Private Sub frmApp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    FrmAPP_Info.Close()
  End Sub

  ''' <summary>
  ''' Sets up combos, colors and pop-up panel positions, then picks the first real zone. Picking it
  ''' fires the zone handler and draws the first grid.
  ''' </summary>
  Private Sub frmApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Cursor = Cursors.WaitCursor

    frmLoad(Me)
    Left = 0
    Top = 0
    ' Loading with 0 leaves the placeholder selected. The zone handler returns early for it, so
    ' the grid is drawn only once the first real zone is chosen below.
    LoadCombo(cmbZone, "Zones", "Select Zone_Id as code,Zone_Name as name from Zones", "--Select-", 0)
    LoadCombo(CmbPrintTables, "Tables", "Select Table_Id as code,Table_Name as name from Tables", "--Select-", 0)
    LoadCombo(CmbOptDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES   order by emp_firstname", "-Select-", 0)
    Button1.BackColor = Color.White
    grd_Apps.BackColor = GridColor
    CmdPrint.BackColor = colors.cmd_print
    btn1.BackColor = colors.cmd_print
    btn2.BackColor = colors.cmd_print
    State()
    If cmbZone.Items.Count > 1 Then cmbZone.SelectedIndex = 1
    TMRAPPRefresh.Start()
    RDONEDOC.Checked = True
    Dim p As Point
    ' Each pop-up panel sits at a fixed offset from the menu panel so it opens under its label.
    ' The search and graph label handlers reuse these offsets (+28 and +107, +24 down).
    p.X = PnlMenue.Location.X + 2
    p.Y = PnlMenue.Location.Y + 36
    GRbApp.Location = p
    p.X = PnlMenue.Location.X + 107
    p.Y = PnlMenue.Location.Y + 24
    PnlGraph.Location = p
    p.X = PnlMenue.Location.X + 28
    p.Y = PnlMenue.Location.Y + 24
    PnlSearch.Location = p
    ApplyFormat(DtPicker)
    ApplyFormat(DTFrom)
    ApplyFormat(DtTo)
    Cursor = Cursors.Default
    ' This fires the cmbrec handler, and so PASESR, which returns at once while the search box is
    ' empty.
    cmbrec.SelectedIndex = 1
    If RDPrint.Checked Then
      GrbPrint.Text = "Print"
    Else
      GrbPrint.Text = "Graph Print"
    End If
    ' When the value changes, RDPrint_CheckedChanged runs and sets the caption and print controls
    ' again.
    RDPrint.Checked = True
    If RDGPrint.Checked Then
      CmbPrintTables.SelectedIndex = 0
    End If
    ' The grid sits one pixel inside the group box's corner. GRbApp_Resize keeps its size matched
    ' to the box.
    p.X = GRbApp.Location.X + 1
    p.Y = GRbApp.Location.Y - 1
    grd_Apps.Location = p
  End Sub
  ''' <summary>
  ''' Redraws the whole grid for the selected zone and picked date. BuildGrid makes the header, this
  ''' method adds time rows and marks break rows, DocHolidays reads day-offs and holidays,
  ''' LoadAppointments writes bookings into slots, and MergBreak labels the break rows. Finally the
  ''' sizes are fixed.
  ''' </summary>
  Sub LoadTime()
    LoadingNow = True
    Holidays = 0
    DayOff = 0
    BuildGrid()
    Dim CloseTime As Date
    Dim OpenTime As Date
    Dim TimeSpan As System.TimeSpan
    Dim Interval As Integer
    Dim SlotSteps As Double
    Dim BR_From As String
    Dim BR_To As String
    Dim X As Integer
    Dim TimeFrom As Date
    Dim TimeTO As Date
    Dim TimeF As String
    Dim TimeT As String
    ' With no zone chosen, only the header and one blank row remain and nothing else loads.
    If cmbZone.SelectedIndex <= 0 Then
      With grd_Apps
        .Rows = 2
        .Col = 0
        .Row = 1
        .Text = ""
      End With
      Exit Sub
    End If
    BreakRow.Clear()
    With grd_Apps
      ZoneID = GetItemData(cmbZone, -1)
      State()
      If Not Dr.IsClosed Then Dr.Close()
      cmd.CommandText = "Drop Table TIMINGS"
      cmd.ExecuteNonQuery()
      cmd.CommandText = "Create Table TIMINGS (Id Counter,Time_From Time, Time_To Time)"
      cmd.ExecuteNonQuery()
      Sql = "Select * from Setup"
      cmd.CommandText = Sql
      Dr = cmd.ExecuteReader
      ' Only the first Setup row is used. If there is none, the method returns before any slot
      ' rows exist, so the grid keeps just BuildGrid's header row and no bookings load.
      Dr.Read()
      If Not Dr.HasRows Then Exit Sub
      ' Formatting to "HH:mm" and assigning to a Date keeps only the time of day, so later
      ' subtraction and comparison work on times alone.
      OpenTime = Format(Dr("setup_clinic_start"), "HH:mm")
      CloseTime = Format(Dr("setup_clinic_end"), "HH:mm")
      Interval = Dr("Setup_Interval")
      ' If either break value fails to convert, for example when null, both become empty. The
      ' CDate calls in the slot loop then throw and are caught, so no row is marked as a break.
      Try
        BR_From = Format(CDate(Dr("setup_Break_from")), "HH:mm")
        BR_To = Format(CDate(Dr("setup_Break_to")), "HH:mm")
      Catch ex As Exception
        BR_From = ""
        BR_To = ""
      End Try
      ' Setup_Interval holds a code from 0 to 4 that maps to minutes. Any other stored value is
      ' used as minutes directly, so 45 stays 45.
      Select Case Interval
        Case 0
          Interval = 10
        Case 1
          Interval = 15
        Case 2
          Interval = 20
        Case 3
          Interval = 30
        Case 4
          Interval = 60
      End Select
      ' Example: 12:00 to 23:00 with 30-minute slots gives 660 / 30 = 22 steps.
      TimeSpan = CloseTime.TimeOfDay - OpenTime.TimeOfDay
      SlotSteps = TimeSpan.TotalMinutes / Interval
      X = OpenTime.TimeOfDay.Hours
      If Not Dr.IsClosed Then Dr.Close()
      State()
      ' When closing is earlier than opening the hours pass midnight, so the day is added.
      If SlotSteps < 0 Then
        ' Example: opening 18:00 and closing 02:00 with 30-minute slots gives (120 - 1080) / 30 =
        ' -32 steps, and -32 + 48 = 16.
        SlotSteps = SlotSteps + 1440 / Interval
      End If
      ' One header row plus SlotSteps + 1 slot rows: 22 steps give 24 rows, labelled 12:00 through
      ' 23:00 in rows 1 to 23. Only whole steps count, so no row starts after closing.
      .Rows = Int(SlotSteps) + 2
      .Col = 0

      TimeFrom = OpenTime
      TimeTO = CloseTime
      ' Each pass labels row X + 1 with the current slot start, then moves TimeFrom one Interval
      ' on.
      For X = 0 To Int(SlotSteps)
        .Row = X + 1
        TimeTO = TimeFrom.AddMinutes(Interval)
        TimeT = Format(TimeFrom, "HH:mm")
        TimeFrom = TimeTO
        TimeF = TimeT
        Try
          ' A row is a break when its start is at or after the break start and before the break
          ' end. A 15:00 to 16:00 break with 30-minute slots marks the 15:00 and 15:30 rows but
          ' not 16:00.
          If CDate(TimeF) >= CDate(BR_From) And CDate(TimeF) < CDate(BR_To) Then
            BreakRow.Add(X + 1)
            .Col = 1
            .CellBackColor = BreakColor
            .Col = 0
          End If
        Catch ex As Exception
        End Try

        .Text = TimeT
      Next
      ' 8 lies outside DayOfWeek's 0 to 6 range, so a value from 0 to 6 after DocHolidays shows it
      ' matched the picked date.
      DayOff = 8
      Holidays = 8
      Vacations = DocHolidays(ZoneID)
      .ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterTop
    End With
    LoadAppointments()
    ' MergBreak runs after bookings are written, so "Break" replaces any booking text that fell
    ' into a break row.
    MergBreak()
    ' These widths (2000) and heights (800) override BuildGrid's 1680 width on every redraw,
    ' including sizes set from the options panel. Column 0 and the header row keep BuildGrid's
    ' sizes.
    For X = 1 To grd_Apps.Cols - 1
      grd_Apps.ColWidth(X) = 2000
    Next
    For X = 1 To grd_Apps.Rows - 1
      grd_Apps.RowHeight(X) = 800
    Next
  End Sub
  ''' <summary>
  ''' Fills ARDayOff from the emp_dayoff field of the employee whose empid equals ZoneID, then scans
  ''' Holidays rows that list ZoneID. Nothing in the function assigns its return value, so callers
  ''' get 0.
  ''' </summary>
  Private Function DocHolidays(ByVal DoctorId) As Integer
    Dim X As Object
    ARDayOff.Clear()
    ARHolidays.Clear()
    State()
    Dim DateF As Date
    Dim DateT As Date
    Dim Options As Byte
    Dim ApplyTo As Object
    Dim Res As Object
    If Dr.IsClosed Then Dr.Close()
    cmd.CommandText = "select * from employees where empid=" & ZoneID
    Dr = cmd.ExecuteReader
    Dr.Read()

    Try
      ' emp_dayoff holds '|'-separated codes counted from Saturday, so "2|5" yields Monday and
      ' Thursday. No employee row or a null field throws here, and the outer Try leaves ARDayOff
      ' empty.
      Res = Split(Dr("emp_dayoff"), "|")
      For X = 0 To Res.Length - 1

        Try

          ' Each text code is compared with integers by numeric conversion. A non-numeric code
          ' throws and only that entry is skipped. A number outside 0 to 6 is added as its own
          ' text.
          Select Case Res(X)
            Case 0
              Res(X) = "Saturday"
            Case 1
              Res(X) = "Sunday"
            Case 2
              Res(X) = "Monday"
            Case 3
              Res(X) = "Tuesday"
            Case 4
              Res(X) = "Wednesday"
            Case 5
              Res(X) = "Thursday"
            Case 6
              Res(X) = "Friday"
          End Select
          DayOff = DtPicker.Value.DayOfWeek
          ARDayOff.Add(Res(X))

        Catch ex As Exception

        End Try
      Next
    Catch ex As Exception

    End Try

    Dr.Close()
    If Dr.IsClosed Then Dr.Close()

    State()
    cmd.CommandText = "select * from Holidays "
    Dr = cmd.ExecuteReader
    ' ApplyTo is a comma-separated list of ids matched against ZoneID. Options 1 compares whole
    ' dates, 2 compares only the day of the month, and 3 compares the day of the month plus the
    ' year.
    While Dr.Read
      Options = Dr("options")
      DateF = Dr("DateFrom")
      DateT = Dr("DateTo")
      Try

        ApplyTo = Split(Dr("ApplyTo"), ",")
        For X = 0 To ApplyTo.Length - 1
          If ApplyTo(X) = "" Then Continue For
          ' The string entry is compared with the Integer by numeric conversion. A non-numeric
          ' entry throws, and the outer catch drops the rest of that row's list.
          If ApplyTo(X) <> ZoneID Then Continue For
          Select Case Options
            Case 1
              If DtPicker.Value >= DateF And DtPicker.Value <= DateT Then
                Holidays = DtPicker.Value.DayOfWeek
              Else
                ARHolidays.Add(DateF)
                ARHolidays.Add(DateT)
              End If
            Case 2
              ' Only day numbers are compared. A range from the 24th to the 26th matches a picked
              ' date on the 25th of any month.
              If DtPicker.Value.Day >= DateF.Day And DtPicker.Value.Day <= DateT.Day Then
                Holidays = DtPicker.Value.DayOfWeek
                ARHolidays.Add(DateF)
                ARHolidays.Add(DateT)
              Else
                ARHolidays.Add(DateF)
                ARHolidays.Add(DateT)
              End If
            Case 3
              If DtPicker.Value.Day >= DateF.Day And DtPicker.Value.Day <= DateT.Day Then
                If DtPicker.Value.Year = DateF.Year And DtPicker.Value >= DateF Then
                  Holidays = DtPicker.Value.DayOfWeek
                  ARHolidays.Add(DateF)
                  ARHolidays.Add(DateT)
                ElseIf Not DtPicker.Value.Year = DateF.Year Then
                  Holidays = DtPicker.Value.DayOfWeek
                  ARHolidays.Add(DateF)
                  ARHolidays.Add(DateT)
                Else
                  ARHolidays.Add(DateF)
                  ARHolidays.Add(DateT)
                End If
              End If
          End Select
        Next
      Catch ex As Exception

      End Try

    End While
    Dr.Close()

  End Function
  ''' <summary>
  ''' Writes each booking of the picked date in the zone into its table column. A booking fills
  ''' every slot row whose start lies from its start time up to, but not including, its end time, so
  ''' 19:00 to 20:30 fills the 19:00, 19:30 and 20:00 rows. The inner joins leave out bookings with
  ''' no matching status, table, zone, employee or customer row.
  ''' </summary>
  Private Sub LoadAppointments()
    Dim Days As String
    Dim TimeFrom As Date
    Dim TimeTo As Date
    Dim CellTime As Date
    Dim Count As Integer
    Dim AppId As Integer
    Dim CmdFlex As OleDb.OleDbCommand
    Dim Order As String
    Order = " order by   appointments.app_time_from"
    Dim SelectedCell, ColCounter As Integer
    Dim StatusArgb As Integer
    If dbs.Tables.Contains("SQLAPP") Then
      dbs.Tables.Remove("SQLAPP")
    End If
    ZoneID = GetItemData(cmbZone, -1)
    Sql = "SELECT appointments.appId, appointments.app_made_by, appointments.app_status, appointments.App_Zone_Id, appointments.App_Table_Id, iif (CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name) As Customer, Zones.Zone_Name, IIf(Zones.Zone_Type=0,'Smoking','None Smoking') AS Type, Tables.Table_Name, Tables.Table_Seates, appointments.app_date_created, appointments.app_date_modified, appointments.app_time_from, appointments.app_time_to, appointments.Notes, App_Status.Color, App_Status.Status,CustomerFile.Mobile"
    Sql = Sql & " FROM ((((appointments INNER JOIN App_Status ON appointments.app_status = App_Status.StatusId) INNER JOIN Tables ON appointments.App_Table_Id = Tables.Table_Id) INNER JOIN Zones ON appointments.App_Zone_Id = Zones.Zone_Id) INNER JOIN EMPLOYEES ON appointments.app_made_by = EMPLOYEES.empId) INNER JOIN CustomerFile ON appointments.app_CustomerID = CustomerFile.ID"
    ' The date is bound as a parameter at midnight, so a booking matches only when
    ' app_date_modified holds that date with no time part.
    Sql = Sql & " where app_date_modified = ?  and  appointments.App_Zone_Id =" & ZoneID
    Sql = Sql & " GROUP BY appointments.appId, appointments.app_made_by, appointments.app_status, appointments.App_Zone_Id, appointments.App_Table_Id, Zones.Zone_Name, IIf(Zones.Zone_Type=0,'Smoking','None Smoking'), Tables.Table_Name, Tables.Table_Seates, appointments.app_date_created, appointments.app_date_modified, appointments.app_time_from, appointments.app_time_to, appointments.Notes, App_Status.Color, App_Status.Status, iif (CustomerFile.PersonCompany=0,CustomerFile.Customer_Name,CustomerFile.Company_Name),CustomerFile.Mobile"
    State()
    If Not Dr.IsClosed Then Dr.Close()
    cmd.CommandText = Sql
    cmd.Parameters.Clear()
    cmd.Parameters.AddWithValue("@app_date_modified", DtPicker.Value.Date)
    Dr = cmd.ExecuteReader
    cmd.Parameters.Clear()
    ' A separate command runs the invoice check while Dr is still reading bookings through the
    ' shared cmd.
    CmdFlex = New OleDb.OleDbCommand
    Dim FoundInvoice As Boolean = False
    CmdFlex.Connection = cn
    CmdFlex.CommandType = CommandType.Text
    Dim TableName As String = ""
    While Dr.Read

      ' The short-time format turned back into a Date drops the date part, so times compare
      ' directly with the slot labels parsed below.
      TimeFrom = CDate(Format(Dr("app_time_from"), "t"))
      TimeTo = CDate(Format(Dr("app_time_to"), "t"))
      Days = Format(Dr("app_date_modified"), "dddd")

      AppId = Dr("appId")
      ' The table name is matched against header row 0 to find the booking's column.
      TableName = Dr("Table_Name")
      CmdFlex.CommandText = "Select * from Invoices where Inv_Paid_App=" & AppId
      Dim drInvoice As OleDbDataReader = CmdFlex.ExecuteReader

      ' Only whether any invoice exists for the booking matters; its fields are not read.
      If drInvoice.HasRows Then
        drInvoice.Close()
        FoundInvoice = True
      Else
        FoundInvoice = False
        drInvoice.Close()
      End If
      grd_Apps.Col = 0
      ' When two headers share a name, the last one wins. When none match, SelectedCell keeps its
      ' value from the previous booking, or 0 for the first.
      For ColCounter = 1 To grd_Apps.Cols - 1
        grd_Apps.Row = 0
        grd_Apps.Col = ColCounter
        If grd_Apps.Text = TableName Then
          SelectedCell = ColCounter
        End If
      Next
      Try
        For Count = 1 To grd_Apps.Rows - 1
          grd_Apps.Row = Count
          grd_Apps.Col = 0

          ' The time label is parsed for each row. A blank or unparseable label throws and skips
          ' the rest of this booking's rows.
          CellTime = CDate(grd_Apps.Text)
          If CellTime >= TimeFrom And CellTime < TimeTo Then
            grd_Apps.Col = SelectedCell
            grd_Apps.Text = Dr("Customer") & Chr(13) & "Mobile:" & Dr("Mobile") & Chr(13) & "Status:" & Dr("Status") & Chr(13) & IIf(IsDBNull(Dr("Notes")), " ", Dr("Notes"))

            grd_Apps.TextMatrix(Count, SelectedCell) = grd_Apps.Text
            ' With column merging on, the same text in adjacent rows of this column can show as
            ' one block for a multi-slot booking.
            grd_Apps.MergeCol(SelectedCell) = True
            grd_Apps.MergeCells = MergeCellsSettings.flexMergeRestrictColumns
            grd_Apps.FixedAlignment(1) = AlignmentSettings.flexAlignLeftCenter
            ' App_Status.Color is stored as an ARGB integer. The invoice color takes precedence
            ' over it.
            StatusArgb = Dr("Color")
            If FoundInvoice Then
              grd_Apps.CellBackColor = HasInvoice
            Else
              grd_Apps.CellBackColor = System.Drawing.Color.FromArgb(StatusArgb)
            End If
            grd_Apps.Col = 0
          End If
        Next
      Catch ex As Exception

      End Try
    End While
  End Sub
  ''' <summary>
  ''' Writes "Break" across every table column of each row in BreakRow and shades it. Consecutive
  ''' break rows then merge into one block, and the mouse-up handler ignores clicks on them. The
  ''' second loop finds, for each ARDayOff name, the header column whose text before '[' contains
  ''' that name.
  ''' </summary>
  Sub MergBreak()
    Dim y As Short
    Dim N1 As Object
    Dim Da As String
    Dim NewDa As String
    Dim ARow As Integer = 0
    Dim DayNo, ColNo As Object
    For x As Integer = 0 To BreakRow.Count - 1
      ARow = BreakRow(x)
      For Col As Integer = 1 To grd_Apps.Cols - 1
        grd_Apps.TextMatrix(ARow, Col) = "Break"
        grd_Apps.MergeCol(Col) = True
        grd_Apps.MergeCells = MergeCellsSettings.flexMergeRestrictColumns
        grd_Apps.FixedAlignment(1) = AlignmentSettings.flexAlignLeftCenter
        grd_Apps.Col = Col
        grd_Apps.Row = ARow
        grd_Apps.CellBackColor = BreakColor
      Next
    Next
    For DayNo = 0 To ARDayOff.Count - 1
      With grd_Apps
        .Row = 0
        For ColNo = 1 To .Cols - 1
          .Col = ColNo
          N1 = Split(.Text, "[")
          Da = N1(0)
          NewDa = ARDayOff(DayNo)
          If Da.Contains(NewDa) Then
            y = .Col
          End If
        Next

      End With
    Next

  End Sub

  ''' <summary>
  ''' Keeps the grid 10 pixels narrower and 40 pixels shorter than its group box.
  ''' </summary>
  Private Sub GRbApp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRbApp.Resize
    grd_Apps.Width = GRbApp.Size.Width - 10
    grd_Apps.Height = GRbApp.Size.Height - 40
  End Sub
  ''' <summary>
  ''' Builds the group caption from the zone and the employees linked to it through Employee_Zone,
  ''' then redraws the grid. The placeholder (ZoneID 0) resets the caption and leaves the grid as it
  ''' is.
  ''' </summary>
  Private Sub cmbZone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZone.SelectedIndexChanged

    ZoneID = GetItemData(cmbZone, -1)
    Dim Zone_Name, Zone_Type As String
    If ZoneID = 0 Then
      Me.GRbApp.Text = "Table Booking"
      Exit Sub
    End If
    State()
    If Not Dr.IsClosed Then Dr.Close()
    Sql = "SELECT Zones.Zone_Id, Zones.Zone_Name, iif(Zones.Zone_Type = 0,'smoking','None Smoking') As Type, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname, EMPLOYEES.empId FROM (Employee_Zone INNER JOIN Zones ON Employee_Zone.Zone_ID = Zones.Zone_Id) INNER JOIN EMPLOYEES ON Employee_Zone.Emp_ID = EMPLOYEES.empId"
    Sql = Sql & " where Zones.Zone_Id=" & ZoneID
    Sql = Sql & " GROUP BY Zones.Zone_Id, Zones.Zone_Name, Zones.Zone_Type, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname, EMPLOYEES.empId"
    cmd.CommandText = Sql
    Dr = cmd.ExecuteReader

    Zone_Name = ""
    Zone_Type = ""
    StrEmployee = ""
    ' One row comes back per linked employee, and the names are joined as "First Last, First
    ' Last".
    While Dr.Read
      Zone_Name = Dr("Zone_Name")
      Zone_Type = Dr("Type")
      If StrEmployee = "" Then
        StrEmployee = Dr("emp_firstname") & " " & Dr("emp_lastname")
      Else
        StrEmployee = StrEmployee & ", " & Dr("emp_firstname") & " " & Dr("emp_lastname")
      End If
    End While
    ' A zone with no linked employees returns no rows, so the combo text names it and the type
    ' stays empty.
    If Zone_Name = "" Then Zone_Name = cmbZone.Text
    Me.GRbApp.Text = "Table Booking for :" & Zone_Name & "- " & Zone_Type & " -" & StrEmployee
    Dr.Close()
    LoadTime()
  End Sub

  ''' <summary>
  ''' Setting the picker to a different date fires its ValueChanged handler, which redraws the grid
  ''' before Lsub_Refresh runs. Errors are shown in a message box.
  ''' </summary>
  Private Sub cmd_today_Click()
    On Error GoTo ERR_Renamed
    DtPicker.Value = Date.Today
    Lsub_Refresh()
    Exit Sub
ERR_Renamed:
    MsgBox(Err.Description, MsgBoxStyle.Information)
    Exit Sub
  End Sub
  Private Sub Timer1_Timer()
    On Error GoTo ERR_Renamed
    Lsub_Refresh()
    Exit Sub
ERR_Renamed:
    Dim X As Object
    MsgBox(Err.Description, MsgBoxStyle.Information, X)
    Exit Sub
  End Sub

  Private Sub grd_Apps_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_Apps.EnterCell
  End Sub

  ''' <summary>
  ''' Merging is off between press and release. Both branches of the mouse-up handler set
  ''' flexMergeRestrictColumns again.
  ''' </summary>
  Private Sub grd_Apps_MouseDownEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_MouseDownEvent) Handles grd_Apps.MouseDownEvent
    With grd_Apps
      .MergeCells = MSFlexGridLib.MergeCellsSettings.flexMergeNever
    End With
  End Sub

  ''' <summary>
  ''' Setting Row and Col makes the hovered cell current, so its text becomes the tooltip and is
  ''' what the mouse-up handler reads. The header row and time column are excluded.
  ''' </summary>
  Private Sub grd_Apps_MouseMoveEvent(ByVal sender As System.Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_MouseMoveEvent) Handles grd_Apps.MouseMoveEvent
    On Error GoTo ERR_Renamed
    With grd_Apps
      If .MouseRow > 0 And .MouseCol > 0 Then
        .Col = .MouseCol
        .Row = .MouseRow
        MoveRow = .Row
        MoveCol = .Col
        AppToolTipe.SetToolTip(grd_Apps, .Text)
      End If
    End With
    Exit Sub
ERR_Renamed:
    MsgBox(Err.Description, MsgBoxStyle.Information)
  End Sub
  ''' <summary>
  ''' Opens the booking form for the clicked slot. It presets customer details from the cell text,
  ''' the table and zone from the column header, and the times from the slot labels. If the customer
  ''' is found by name, it loads the booking at that slot for editing. A right click (button 2) only
  ''' turns merging back on.
  ''' </summary>
  Private Sub grd_Apps_MouseUpEvent(ByVal sender As Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_MouseUpEvent) Handles grd_Apps.MouseUpEvent
    Dim TimeF, TimeT, CellText, FromDate, Days As String
    Dim ToDate As Date
    Dim Status As Integer
    Dim TableZoneId, TableId As Integer
    Dim d, m, y, RemainDay As Integer
    Dim M0, RY As Integer
    Select Case e.button
      Case 2
        grd_Apps.MergeCells = MergeCellsSettings.flexMergeRestrictColumns
      Case Else
        With grd_Apps
          .MergeCells = MergeCellsSettings.flexMergeRestrictColumns
          ' Text of the current cell, which the mouse-move handler left on the cell under the
          ' pointer.
          If .Text = "Break" Or .Text = "DayOff" Then Exit Sub
        End With
        If cmbZone.SelectedIndex = 0 Then
          MsgBox("Please Select Zone", MsgBoxStyle.Critical, Clinic)
          Exit Sub
        End If

        If MoveRow = 0 Or MoveCol = 0 Then Exit Sub
        With grd_Apps
          .Col = MoveCol
          .Row = MoveRow
        End With
        ' The last row, whose label is the closing time, never opens the form. With 22 steps that
        ' is row 23.
        If grd_Apps.Row = grd_Apps.Rows - 1 Then Exit Sub
        FrmAPP_Info.MdiParent = Main
        FrmAPP_Info.Show()
        Dim FoundCustomerId As Integer = 0
        ' An empty cell skips the customer lookup, so FoundCustomerId stays 0.
        If Not grd_Apps.Text = "" Then
          Dim CellLines As Object = grd_Apps.Text.Split(Chr(13))
          FrmAPP_Info.TxtCustomer.Text = CellLines(0).ToString.TrimEnd
          Dim MobileParts = CellLines(1).Split(":")
          FrmAPP_Info.PnlCustomer.Visible = False
          FrmAPP_Info.TxtMobile.Text = MobileParts(1)
          ' OLE DB parameters are positional: the two values bind to the two ? marks in order,
          ' whatever their names. If several customers share the name, the last row read wins. If
          ' none match, FoundCustomerId stays 0 and the slot opens as a new booking.
          Sql = "select * from CustomerFile  where Customer_Name = ? or Company_Name= ?"
          State()
          If Not Dr.IsClosed Then Dr.Close()
          cmd.CommandText = Sql
          cmd.Parameters.Clear()
          cmd.Parameters.AddWithValue("@Customer_Name", CellLines(0).ToString.TrimEnd)
          cmd.Parameters.AddWithValue("@Company_Name", CellLines(0).ToString.TrimEnd)
          Dr = cmd.ExecuteReader
          cmd.Parameters.Clear()
          While Dr.Read
            FoundCustomerId = Dr("Id")
            FrmAPP_Info.CustomerID = FoundCustomerId
            If Dr("PersonCompany") = OwnerType_Enum.OwnerPerson Then
              FrmAPP_Info.ChkPerson.Checked = True
            Else
              FrmAPP_Info.ChkPerson.Checked = False
            End If
          End While
          Dr.Close()
          FrmAPP_Info.cmdEdit.Enabled = True
          FrmAPP_Info.CmdFollow.Enabled = True
          FrmAPP_Info.CmdInvoice.Enabled = True
          FormValidate(FrmAPP_Info)
          FrmAPP_Info.cmdSave.Enabled = False
        End If
        ToDate = CDate(DtPicker.Value.ToShortDateString)
        d = ToDate.Day
        m = ToDate.Month
        y = ToDate.Year
        RemainDay = 0
        M0 = 0
        RY = 0
        If m = 1 And d < 7 Then
          RY = y - 1
          M0 = 12
          Select Case d - 1
            Case 0
              RemainDay = 26
            Case 1
              RemainDay = 27
            Case 2
              RemainDay = 28
            Case 4
              RemainDay = 29
            Case 5
              RemainDay = 31
          End Select
        Else
          RY = y
          M0 = m
          RemainDay = d - 7
        End If
        FromDate = M0 & "/" & RemainDay & "/" & RY
        Days = Format(DtPicker.Value, "dddd")
        CellText = ""
        With grd_Apps
          .Col = MoveCol
          .Row = 0
          ' Row 0 of the clicked column holds the table name, used to look up the table's id,
          ' zone, type and seats.
          CellText = .Text
          .Row = MoveRow
          ' Read while on the clicked row, before the table lookup, so the invoice check below
          ' compares the clicked cell's color.
          Dim ColorRow As Color = .CellBackColor
          State()
          If Not Dr.IsClosed Then Dr.Close()
          Sql = "SELECT Tables.Table_Id, Tables.Zone_Id, Zones.Zone_Type, Tables.Table_Name, Tables.Table_Seates, Zones.Zone_Name,IIf( Zones.Zone_Type=0,'Smoking','None Smoking') As Type FROM Tables INNER JOIN Zones ON Tables.Zone_Id = Zones.Zone_Id"
          Sql = Sql & " where Table_Name=? "
          Sql = Sql & " GROUP BY Tables.Table_Id, Tables.Zone_Id, Zones.Zone_Type, Tables.Table_Name, Tables.Table_Seates, Zones.Zone_Name,IIf( Zones.Zone_Type=0,'Smoking','None Smoking') "
          cmd.CommandText = Sql
          cmd.Parameters.Clear()
          cmd.Parameters.AddWithValue("@Table_Name", CellText)
          Dr = cmd.ExecuteReader
          cmd.Parameters.Clear()
          If Dr.HasRows Then
            Dr.Read()
            Dim [Type], Seats As String
            Dim Zone_Type As Integer
            TableZoneId = Dr("Zone_Id")
            TableId = Dr("Table_Id")
            [Type] = Dr("Type")
            Zone_Type = Dr("Zone_Type")
            Seats = Dr("Table_Seates")
            ' Zone_Type 0 selects index 1 and 1 selects index 2.
            FrmAPP_Info.CmbType.SelectedIndex = Zone_Type + 1
            SelectCombo(FrmAPP_Info.CmbZone, TableZoneId, "")
            SelectCombo(FrmAPP_Info.CmbTable, TableId, "")
            FrmAPP_Info.TxtSeates.Text = Seats
            FrmAPP_Info.EmployeesIDS = StrEmployee
          End If
          If ColorRow = HasInvoice Then FrmAPP_Info.CmdInvoice.Enabled = False
          .Col = 0
          TimeF = .Text
          ' The next row's label is the end of the clicked slot.
          Try
            .Row = .Row + 1
            TimeT = .Text
            .Row = .Row - 1
          Catch ex As Exception
            TimeT = "Last"
          End Try

        End With
        With FrmAPP_Info
          .CmbFrom.Text = TimeF
          ' With no next label, the end is extrapolated from the gap to the previous label.
          ' Previous 22:30 and current 23:00 give 23:30.
          If TimeT = "Last" Then
            grd_Apps.Row -= 1
            Dim Last As Date = CDate(TimeF)
            Dim txt As Date = CDate(grd_Apps.Text)
            Dim Chk = Last - txt
            Dim H = Last + Chk
            TimeT = Format(H, "HH:mm")
            .CmbTo.Text = TimeT
            grd_Apps.Row += 1
          Else
            .CmbTo.Text = TimeT
          End If
        End With
        Dim FoundAppId As Integer = 0

        If Not FoundCustomerId = 0 Then
          State()
          If Not Dr.IsClosed Then Dr.Close()
          ' First looks for a booking of this table that starts exactly at the slot label, written
          ' as an Access #time# literal. If several match, the last row read wins.
          cmd.CommandText = "Select * from appointments where  App_Table_Id=" & TableId & " and App_Zone_Id=" & TableZoneId & " and app_date_modified= ? and app_time_from=#" & TimeF & " #"
          cmd.Parameters.Clear()
          cmd.Parameters.AddWithValue("@app_date_modified", DtPicker.Value.Date)
          Dr = cmd.ExecuteReader
          cmd.Parameters.Clear()
          While Dr.Read
            FrmAPP_Info.AppID = Dr("appId")
            FoundAppId = Dr("appId")
            Notes = IIf(IsDBNull(Dr("Notes")), " ", Dr("Notes"))
            TimeF = Format(Dr("app_time_from"), "HH:mm")
            TimeT = Format(Dr("app_time_to"), "HH:mm")
            Status = Dr("app_status")
          End While
          ' If no booking starts exactly at the clicked slot, as for a click inside a multi-slot
          ' booking, the booking of that table that day whose time span holds the slot is taken.
          If FoundAppId = 0 Then
            State()
            If Not Dr.IsClosed Then Dr.Close()
            ' The slot time fills both time marks. A booking from 19:00 to 20:30 matches a click
            ' on 20:00 but not on 20:30.
            cmd.CommandText = "Select * from appointments where  App_Table_Id=" & TableId & " and App_Zone_Id=" & TableZoneId & " and app_date_modified= ? and app_time_from<=? and app_time_to>?"
            cmd.Parameters.AddWithValue("@app_date_modified", DtPicker.Value.Date)
            cmd.Parameters.AddWithValue("@app_time_from", TimeF)
            cmd.Parameters.AddWithValue("@app_time_to", TimeF)
            Dr = cmd.ExecuteReader
            cmd.Parameters.Clear()
            While Dr.Read
              FrmAPP_Info.AppID = Dr("appId")
              TimeF = Format(Dr("app_time_from"), "HH:mm")
              Notes = IIf(IsDBNull(Dr("Notes")), " ", Dr("Notes"))
              TimeT = Format(Dr("app_time_to"), "HH:mm")
              Status = Dr("app_status")
            End While
          End If
          SelectCombo(FrmAPP_Info.CmbStatus, Status, "")
          FrmAPP_Info.TxtNotes.Text = Notes
          Dr.Close()
          ' The booking's own start and end replace the slot's, so the form shows the whole
          ' booking.
          FrmAPP_Info.TXTFORM = TimeF
          FrmAPP_Info.CmbFrom.Text = TimeF
          FrmAPP_Info.CmbTo.Text = TimeT
          FrmAPP_Info.TXTTO = TimeT
          FrmAPP_Info.ISEDIT = True
        Else
          FrmAPP_Info.ISEDIT = False
        End If
        ' Opening the booking form hides every pop-up panel.
        PnlSearch.Visible = False
        PnlGraph.Visible = False
        PnlPrint.Visible = False
        PnlOptions.Visible = False
    End Select
  End Sub

  ''' <summary>
  ''' Sizes the grid to one column per table in the zone plus the time column, and writes the table
  ''' names into header row 0. LoadAppointments and the mouse-up handler find a table's column by
  ''' matching this text.
  ''' </summary>
  Private Sub BuildGrid()
    State()
    If Not Dr.IsClosed Then Dr.Close()
    Dim ColumnCount As Integer
    cmd.CommandText = "Select count(Zone_Id) from Tables where Zone_Id=" & GetItemData(Me.cmbZone, -1)
    ' ExecuteScalar's count sets the column total. The following reader then fills headers from
    ' column 1 onward.
    ColumnCount = cmd.ExecuteScalar
    If Not Dr.IsClosed Then Dr.Close()
    cmd.CommandText = "Select * from Tables where Zone_Id=" & GetItemData(Me.cmbZone, -1)
    Dr = cmd.ExecuteReader
    Dim X As Integer = 0
    With grd_Apps
      ' Rows = 1 drops every slot row from the previous zone or date; LoadTime sets the real count
      ' afterwards.
      .Rows = 1
      .Cols = ColumnCount + 1
      If X = 0 Then
        .Row = 0
        .Col = X
        .Text = "Timing"
      End If
    End With
    X = 1
    While Dr.Read
      With grd_Apps
        .Row = 0
        .Col = X
        .Text = Dr("Table_Name")
        ' Header formatting is applied to each table's header cell as it is written.
        .RowHeight(0) = 300
        .CellForeColor = Color.Navy
        .WordWrap = True
        .CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterTop
        .AllowUserResizing = MSFlexGridLib.AllowUserResizeSettings.flexResizeBoth

      End With
      X = X + 1
    End While
    ' Column 0 is narrower because it holds only the time labels.
    For X = 1 To grd_Apps.Cols - 1
      grd_Apps.ColWidth(X) = 1680
    Next
    grd_Apps.ColWidth(0) = 800
  End Sub

  ''' <summary>
  ''' The picker's ValueChanged is also handled here, so every date change redraws the grid.
  ''' </summary>
  Private Sub CmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh.Click, DtPicker.ValueChanged
    LoadTime()
  End Sub

  ''' <summary>
  ''' The redraw comes from the picker's ValueChanged, which fires only if the date was not already
  ''' today.
  ''' </summary>
  Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
    DtPicker.Value = Date.Today
    ApplyFormat(DtPicker)
  End Sub


  Private Sub RDONEDOC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDONEDOC.CheckedChanged
    If RDONEDOC.Checked = True Then
      btn2.Visible = False
      RDALL.Checked = False
      btn1.Visible = True
      Label30.Visible = True
      CmbPrintTables.Visible = True
      DTFrom.Visible = True
      DtTo.Visible = True
      Label31.Visible = True
      Label32.Visible = True
    End If
  End Sub
  ''' <summary>
  ''' Resetting the table combo to its placeholder removes the table filter from the report.
  ''' </summary>
  Private Sub RDALL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDALL.CheckedChanged
    If RDALL.Checked = True Then
      CmbPrintTables.SelectedIndex = 0
      RDONEDOC.Checked = False
      btn2.Visible = True
      btn1.Visible = False
      Label30.Visible = False
      CmbPrintTables.Visible = False
      DTFrom.Visible = True
      DtTo.Visible = True
      Label31.Visible = True
      Label32.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Builds a record-selection formula for the appointments report over the date range, with
  ''' customer and table filters added when set. The start date uses 00:00:00 and the end date
  ''' 23:59:59, so the whole last day is included. btn1 and CmdPrint build the same formula, so a
  ''' filter change must be made in all three.
  ''' </summary>
  Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Click
    ReportState()
    Gs_SelectionFormula = ""
    Dim DateFrom As String
    Dim DateTo As String
    DateFrom = "DateTime(" & Format(DTFrom.Value, "yyyy, M, d") & ", 0, 0, 0)"
    DateTo = "DateTime(" & Format(DtTo.Value, "yyyy, M, d") & ", 23, 59, 59)" & " "
    If Gs_SelectionFormula = "" Then
      Gs_SelectionFormula = "{appointments.app_date_modified} >=" & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    Else
      Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_date_modified} >= " & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    End If
    ' CustomerID comes from the customer search grid; 0 means no customer filter.
    If Not CustomerID = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.app_CustomerID}=" & CustomerID & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_CustomerID}=" & CustomerID & ""
      End If
    End If

    ' Index 0 is the placeholder, so any other choice filters by that table's id.
    If Not CmbPrintTables.SelectedIndex = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      End If
    End If
    Gd_Report = ReportsType.AppointmentGR
    Cursor = Cursors.WaitCursor
    CrptDateFrom = DTFrom.Value
    CrptDateTo = DtTo.Value
    frmReport.Show()
    Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Same filters as btn2, sent to the AppointmentA report instead.
  ''' </summary>
  Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
    ReportState()
    Gs_SelectionFormula = ""
    Dim DateFrom As String
    Dim DateTo As String
    DateFrom = "DateTime(" & Format(DTFrom.Value, "yyyy, M, d") & ", 0, 0, 0)"
    DateTo = "DateTime(" & Format(DtTo.Value, "yyyy, M, d") & ", 23, 59, 59)" & " "
    If Gs_SelectionFormula = "" Then
      Gs_SelectionFormula = "{appointments.app_date_modified} >=" & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    Else
      Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_date_modified} >= " & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    End If
    If Not CustomerID = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.app_CustomerID}=" & CustomerID & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_CustomerID}=" & CustomerID & ""
      End If
    End If
    If Not CmbPrintTables.SelectedIndex = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      End If
    End If
    Gd_Report = ReportsType.AppointmentA
    Cursor = Cursors.WaitCursor

    CrptDateFrom = DTFrom.Value
    CrptDateTo = DtTo.Value
    frmReport.Show()
    Cursor = Cursors.Default
  End Sub
  ''' <summary>
  ''' Same filters as btn2. ChkGroup chooses the zone-grouped report or the plain one.
  ''' </summary>
  Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
    ReportState()
    Gs_SelectionFormula = ""
    Dim DateFrom As String
    Dim DateTo As String
    DateFrom = "DateTime(" & Format(DTFrom.Value, "yyyy, M, d") & ", 0, 0, 0)"
    DateTo = "DateTime(" & Format(DtTo.Value, "yyyy, M, d") & ", 23, 59, 59)" & " "
    If Gs_SelectionFormula = "" Then
      Gs_SelectionFormula = "{appointments.app_date_modified} >=" & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    Else
      Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_date_modified} >= " & DateFrom & " and {appointments.app_date_modified} <= " & DateTo & ""
    End If
    If Not CustomerID = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.app_CustomerID}=" & CustomerID & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.app_CustomerID}=" & CustomerID & ""
      End If
    End If
    If Not CmbPrintTables.SelectedIndex = 0 Then
      If Gs_SelectionFormula = "" Then
        Gs_SelectionFormula = "{appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      Else
        Gs_SelectionFormula = Gs_SelectionFormula & " and {appointments.App_Table_Id}=" & GetItemData(Me.CmbPrintTables, -1) & ""
      End If
    End If
    Cursor = Cursors.WaitCursor

    If ChkGroup.Checked Then
      Gd_Report = ReportsType.AppointmentsZone
    Else
      Gd_Report = ReportsType.Appointments
    End If
    CrptDateFrom = DTFrom.Value
    CrptDateTo = DtTo.Value
    frmReport.Show()
    Cursor = Cursors.Default

  End Sub
  ''' <summary>
  ''' The designer sets the interval to 300000 ms, so every five minutes the zone list reloads and
  ''' the zone in view is drawn again.
  ''' </summary>
  Private Sub TMRAPPRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMRAPPRefresh.Tick
    Lsub_Refresh()
  End Sub
  Private Sub CmdClosePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClosePrint.Click
    PnlPrint.Visible = False
  End Sub

  Private Sub CmdCloseGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCloseGraph.Click
    PnlGraph.Visible = False
  End Sub

  Private Sub PnlCloseSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PnlCloseSearch.Click
    PnlSearch.Visible = False
  End Sub

  Private Sub LblSearach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSearach.Click
    PnlSearch.Visible = True
    PnlGraph.Visible = False
    PnlPrint.Visible = False
    PnlOptions.Visible = False
    Dim p As Point
    p.X = PnlMenue.Location.X + 28
    p.Y = PnlMenue.Location.Y + 24
    PnlSearch.Location = p
  End Sub

  ''' <summary>
  ''' Each menu label shows its own panel and hides the other three.
  ''' </summary>
  Private Sub LblPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPrint.Click
    PnlSearch.Visible = False
    PnlGraph.Visible = False
    PnlPrint.Visible = True
    PnlOptions.Visible = False
    Dim p As Point
    p.X = PnlMenue.Location.X + 78
    p.Y = PnlMenue.Location.Y + 24
    PnlPrint.Location = p
  End Sub

  Private Sub LblGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGraph.Click
    PnlSearch.Visible = False
    PnlGraph.Visible = True
    PnlPrint.Visible = False
    PnlOptions.Visible = False
    Dim p As Point
    p.X = PnlMenue.Location.X + 107
    p.Y = PnlMenue.Location.Y + 24
    PnlGraph.Location = p
    RDPrint.Checked = True
    btn1.Visible = False
    SelectCombo(CmbPrintTables, GetItemData(cmbZone, -1), "")
  End Sub

  Private Sub LblSearach_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSearach.MouseHover
    LblSearach.BackColor = Color.Aquamarine
    LblSearach.BorderStyle = BorderStyle.FixedSingle
  End Sub

  Private Sub LblPrint_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPrint.MouseHover
    LblPrint.BackColor = Color.Aquamarine
    LblPrint.BorderStyle = BorderStyle.FixedSingle
  End Sub

  Private Sub LblGraph_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGraph.MouseHover
    LblGraph.BackColor = Color.Aquamarine
    LblGraph.BorderStyle = BorderStyle.FixedSingle
  End Sub

  Private Sub LblSearach_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSearach.MouseLeave
    LblSearach.BackColor = Color.Lavender
    LblSearach.BackColor = Color.Transparent
    LblSearach.BorderStyle = BorderStyle.None
  End Sub

  Private Sub LblPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblPrint.MouseLeave
    LblPrint.BackColor = Color.Lavender
    LblPrint.BackColor = Color.Transparent
    LblPrint.BorderStyle = BorderStyle.None
  End Sub

  Private Sub LblGraph_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGraph.MouseLeave
    LblGraph.BackColor = Color.Lavender

    LblGraph.BackColor = Color.Transparent
    LblGraph.BorderStyle = BorderStyle.None
  End Sub

  ''' <summary>
  ''' Fills the size boxes with the current height of slot row 1 and width of table column 1.
  ''' </summary>
  Private Sub LblOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblOptions.Click
    PnlSearch.Visible = False
    PnlGraph.Visible = False
    PnlPrint.Visible = False
    PnlOptions.Visible = True
    Dim p As Point
    p.X = PnlMenue.Location.X + 164
    p.Y = PnlMenue.Location.Y + 24
    PnlOptions.Location = p
    With Me.grd_Apps
      .Col = 0
      .Row = 1
      Me.TxtCellHight.Text = .CellHeight
      .Col = 1
      .Row = 1
      Me.TxtCellWidth.Text = .CellWidth
    End With
  End Sub

  Private Sub CmdOptCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOptCancel.Click
    PnlOptions.Visible = False
  End Sub

  Private Sub LblOpions_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblOptions.MouseHover
    LblOptions.BackColor = Color.Aquamarine
    LblOptions.BorderStyle = BorderStyle.FixedSingle
  End Sub

  Private Sub LblOpions_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblOptions.MouseLeave
    LblOptions.BackColor = Color.Lavender
    LblOptions.BackColor = Color.Transparent
    LblOptions.BorderStyle = BorderStyle.None
  End Sub

  ''' <summary>
  ''' Saves the chosen startup employee to Setup, then applies the typed sizes to all slot rows and
  ''' table columns. A blank box counts as 0. Both 0, or both equal to the defaults 225 and 1665,
  ''' only close the panel. Other values, such as 400 and 2000, are applied and the panel stays
  ''' open. LoadTime resets the sizes on its next redraw.
  ''' </summary>
  Private Sub CmdOptOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOptOk.Click
    State()
    If Not Dr.IsClosed Then Dr.Close()
    cmd.CommandText = "Update Setup set Setup_StartUp_Doc_App=" & GetItemData(Me.CmbOptDoctor, -1)
    cmd.ExecuteNonQuery()
    Dim CellH As Integer = 225
    Dim CellW As Integer = 1665
    If Trim(Me.TxtCellHight.Text) = "" Then
      CellH = 0
    Else
      CellH = Me.TxtCellHight.Text
    End If
    If Trim(Me.TxtCellWidth.Text) = "" Then
      CellW = 0
    Else
      CellW = Me.TxtCellWidth.Text
    End If
    If CellH = 0 And CellW = 0 Then

      Me.PnlOptions.Visible = False
    ElseIf CellH = 225 And CellW = 1665 Then
      Me.PnlOptions.Visible = False
    Else

      With Me.grd_Apps
        Dim count
        For count = 1 To .Rows - 1
          .RowHeight(count) = CellH
        Next
        For count = 1 To .Cols - 1
          .ColWidth(count) = CellW
        Next
      End With


    End If
  End Sub

  ''' <summary>
  ''' Puts the default sizes 225 and 1665 into the boxes and applies them to every slot row and
  ''' table column.
  ''' </summary>
  Private Sub CmdOptDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOptDefault.Click
    Dim CellH As Integer = 225
    Dim CellW As Integer = 1665
    Me.TxtCellHight.Text = CellH.ToString
    Me.TxtCellWidth.Text = CellW.ToString
    If Trim(Me.TxtCellHight.Text) = "" Then
      CellH = 0
    Else
      CellH = Me.TxtCellHight.Text
    End If
    If Trim(Me.TxtCellHight.Text) = "" Then
      CellW = 0
    Else
      CellW = Me.TxtCellWidth.Text
    End If
    With Me.grd_Apps
      Dim count
      For count = 1 To .Rows - 1
        .RowHeight(count) = CellH
      Next
      For count = 1 To .Cols - 1
        .ColWidth(count) = CellW
      Next
    End With
  End Sub

  Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
    PnlOptions.Visible = False
  End Sub

  ''' <summary>
  ''' Checked shows the plain print controls with the customer filter. Unchecked shows the graph
  ''' report buttons and selects RDONEDOC.
  ''' </summary>
  Private Sub RDPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDPrint.CheckedChanged
    If RDPrint.Checked Then
      btn1.Visible = False
      btn2.Visible = False
      RDONEDOC.Visible = False
      RDALL.Visible = False
      DTFrom.Visible = True
      DtTo.Visible = True
      CmbPrintTables.Visible = True
      ChkGroup.Visible = True
      CmdPrint.Visible = True
      TxtSeCustomer.Visible = True
      Label28.Visible = True
      GrbPrint.Text = "Print"
    Else
      btn1.Visible = True
      RDONEDOC.Visible = True
      RDALL.Visible = True
      RDONEDOC.Checked = True
      DTFrom.Visible = True
      DtTo.Visible = True
      CmbPrintTables.Visible = True
      ChkGroup.Visible = False
      CmdPrint.Visible = False
      TxtSeCustomer.Visible = False
      Label28.Visible = False
      GrbPrint.Text = "Graph Print"
    End If
  End Sub

  Private Sub TxtCellHight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCellHight.TextChanged
    IsNumber(Me.TxtCellHight)
  End Sub

  Private Sub TxtCellWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCellWidth.TextChanged
    IsNumber(Me.TxtCellWidth)
  End Sub

  Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
    Me.PnlCustomer.Visible = False
  End Sub

  Private Sub TxtSeCustomer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSeCustomer.TextChanged
    PASESR()
  End Sub
  ''' <summary>
  ''' Runs the customer search for the typed text, with a numeric flag and the cmbrec choice, and
  ''' binds the result. It hides columns 0, 3, 4, 6 and 7. Empty text returns before the panel is
  ''' shown. Errors are ignored, but the panel is still shown.
  ''' </summary>
  Private Sub PASESR()

    Try
      If Trim(Me.TxtSeCustomer.Text) = "" Then
        Exit Sub
      End If
      GrdCustomer.DataSource = PatientSearch(IsNumeric(Trim(Me.TxtSeCustomer.Text)), cmbrec.SelectedIndex, Trim(TxtSeCustomer.Text))
      With GrdCustomer
        .Columns(0).Visible = False
        .Columns(3).Visible = False
        .Columns(4).Visible = False
        .Columns(6).Visible = False
        .Columns(7).Visible = False
      End With
    Catch ex As Exception
    End Try
    GrdCustomer.Visible = True
    Me.PnlCustomer.Visible = True
    picExit.Visible = True

  End Sub
  ''' <summary>
  ''' Builds a LIKE query on CustomerFile for person or company customers from the [Type] field. The
  ''' typed text plus "%" is bound to every mark, so typing "Sm" gives "Sm%" for both Customer_Name
  ''' marks, or all four company marks.
  ''' </summary>
  Private Sub subGridPatient(ByVal N As Boolean)

    Dim Wr As String = ""
    Dim Pattern As String = Trim(Me.TxtSeCustomer.Text) & "%"
    Dim ParamCount As Integer = 0
    Wr = " where PersonCompany = " & [Type]
    If N Then
      If Not Trim(Me.TxtSeCustomer.Text) = "" Then

        If Wr = "" Then
          Wr = "(Mobile like ?)"
        Else
          Wr = Wr & " and (Mobile like ?)"
        End If
        ParamCount = 1
      End If
    Else
      If Not Trim(Me.TxtSeCustomer.Text) = "" Then

        If [Type] = 0 Then
          If Wr = "" Then
            Wr = "(Customer_Name like ? or Customer_Name like ?) "
          Else
            Wr = Wr & " and (Customer_Name like ? or Customer_Name like ?) "
          End If
          ParamCount = 2
        Else
          If Wr = "" Then
            Wr = "(Company_Name like ? or Company_Name like ? or Company_NameContact like ? or Company_NameContact like ?) "
          Else
            Wr = Wr & " and (Company_Name like ? or Company_Name like ? or Company_NameContact like ? or Company_NameContact like ?) "
          End If
          ParamCount = 4
        End If
      End If
    End If
    State()
    ds.Tables.Clear()
    Dim ORber As String = ""
    If [Type] = 0 Then
      Sql = "Select Id,File as [File #],Customer_Name as Name,Mobile as Mobile From CustomerFile "
      ORber = " ORDER BY Customer_Name"
    Else
      Sql = "Select Id,File as [File #],Company_Name as Company,Company_NameContact as [Contact Name],Mobile as [Contact Mobile] From CustomerFile "
      ORber = " ORDER BY Company_NameContact"
    End If
    If Not Wr = "" Then
      Sql = Sql & " " & Wr & "" & ORber
    Else
      Sql = Sql & ORber
    End If
    cmd.CommandText = Sql
    cmd.Parameters.Clear()
    For ParamIndex As Integer = 1 To ParamCount
      cmd.Parameters.AddWithValue("@p" & ParamIndex, Pattern)
    Next
    ad.SelectCommand = cmd
    ad.Fill(ds, "CustomerFile")
    cmd.Parameters.Clear()
    GrdCustomer.DataSource = ds.Tables("CustomerFile")
    With GrdCustomer
      .Columns(0).Visible = False
    End With

  End Sub

  ''' <summary>
  ''' Takes the customer's Id from hidden column 0 and the name from column 2. Writing the name
  ''' fires the search again and shows the panel, so hiding the panel must come after that line. Any
  ''' failure resets CustomerID to 0, dropping the customer filter.
  ''' </summary>
  Private Sub GrdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCustomer.CellClick
    Dim Rowindex As Integer
    Try

      With GrdCustomer
        Rowindex = .CurrentCell.RowIndex
        CustomerID = .Rows(Rowindex).Cells(0).Value
        TxtSeCustomer.Text = .Rows(Rowindex).Cells(2).Value.ToString
      End With
      Me.PnlCustomer.Visible = False
    Catch ex As Exception
      CustomerID = 0
    End Try
  End Sub

  ''' <summary>
  ''' A new search option reruns the search for the current text.
  ''' </summary>
  Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
    PASESR()
  End Sub

  Private Sub RDGPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDGPrint.CheckedChanged
    ' Graph printing resets the table combo to its placeholder, so no table filter applies.
    If RDGPrint.Checked Then CmbPrintTables.SelectedIndex = 0
  End Sub
#End Region

End Class
