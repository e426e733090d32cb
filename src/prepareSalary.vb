''' <summary>
''' Prepares one employee's monthly salary items: the user picks a job, then a rank, then an
''' employee from the staff grid, and the form fills two grids with allowance items (the credit
''' table) and deduction items (the Depet table). The grids can be filled from three sources: the
''' rows already saved for the selected month, the job and rank defaults, or the month before. The
''' form-level tables AawDT and LonDT hold whatever is shown, and every loader clears them before
''' refilling, so switching source discards unsaved edits. Saving walks both grids and writes each
''' item with a count-then-insert-or-update, keyed on job, rank, employee, year, month and item
''' number.
''' </summary>
Public Class prepareSalary
    ''' <summary>
    ''' Staff matching the selected job and rank. Column 0 is staffNo and column 1 is staffName, in
    ''' the order of the select in DispJOBS, and the staff grid's click handler reads the cells by
    ''' those positions.
    ''' </summary>
    Dim StaffDT As New DataTable
    ''' <summary>
    ''' Allowance items shown in AlawaDG, as name and amount. Column 0 always holds an item name,
    ''' not its number, because CrRow turns the name back into a number when saving.
    ''' </summary>
    Dim AawDT As New DataTable
    ''' <summary>
    ''' Deduction items shown in LDGV, with the same name-then-amount layout as AawDT.
    ''' </summary>
    Dim LonDT As New DataTable
    ''' <summary>
    ''' Adapter for the staff query; only DispJOBS assigns and uses it.
    ''' </summary>
    Dim da As System.Data.SqlClient.SqlDataAdapter

    Private Sub prepareSalary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns must exist before any loader adds rows by index, so the tables are prepared
        ' before anything else runs.
        prepareDTs()
        fillcomboDis("jobTitle", "Jobs", DJob, "", "", "", "", "", "", "", "", "", "")
        fillcomboDis("month", "monthes", Smonth, "", "", "", "", "", "", "", "", "", "")
    End Sub
    ''' <summary>
    ''' Adds the name and amount columns once. The loaders write by index 0 and 1, and the save
    ''' routines read Cells(0) and Cells(1), so this column order must stay the same. Calling this a
    ''' second time would add columns that already exist and throw.
    ''' </summary>
    Private Sub prepareDTs()
        AawDT.Columns.Add("alawaName", GetType(String))
        AawDT.Columns.Add("amount", GetType(Double))
        LonDT.Columns.Add("loanName", GetType(String))
        LonDT.Columns.Add("LAmount", GetType(Double))
    End Sub
    ''' <summary>
    ''' Turns the selected job title into a job number, and that job number plus the rank name into
    ''' a rank number. It then loads the matching staff into the staff grid. Any failure is shown in
    ''' a message box and the grid keeps its old binding.
    ''' </summary>
    Private Sub DispJOBS()
        Try
            Dim Bs As New BindingSource
            Dim jobnumber As String
            Dim rankNo As String
            jobnumber = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
            rankNo = findnum("rankNo", "ranks", "jobNo", jobnumber, "rankName", Drank.Text, "", "", "", "", "", "")
            Dim CmdStr As String = "select staffNo,staffName from staff where jobNo=@jobNo and rankNo=@rankNo"
            ' Fill adds to what is already in the table, so without this clear the staff of each
            ' earlier job and rank pair would pile up in the grid.
            StaffDT.Clear()
            da = New SqlClient.SqlDataAdapter(CmdStr, Con)
            da.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            da.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            da.Fill(StaffDT)
            Bs.DataSource = StaffDT
            dgrid2.DataSource = Bs
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each rank choice reruns the staff query using the job that is selected now.
    ''' </summary>
    Private Sub Drank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drank.SelectedIndexChanged
        DispJOBS()
    End Sub
    Private Sub DJob_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DJob.SelectedIndexChanged
        ' The rank text is blanked first so no rank from the previous job is left showing. The
        ' rank list is then refilled with only the ranks of the newly chosen job number.
        Drank.Text = ""
        Dim jobNo As String

        jobNo = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
        fillcomboDis("rankName", "ranks", Drank, "jobNo", jobNo, "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Copies the clicked employee into the header fields, then loads that employee's saved items.
    ''' Cells 0 and 1 are staffNo and staffName, as selected in DispJOBS.
    ''' </summary>
    Private Sub dgrid2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrid2.CellClick
        Try
            empNo.Text = dgrid2.CurrentRow.Cells(0).Value
            EmpName.Text = dgrid2.CurrentRow.Cells(1).Value
            empJob.Text = DJob.Text
            empRank.Text = Drank.Text
            ' SDate's text is converted implicitly. Text that is not a valid date throws here, and
            ' the catch reports it before any items load.
            Dim SalDate As Date = SDate.Text
            ' Syear is set only here, from SDate, and it is the year used by loadCurrent and
            ' CrRow.
            Syear.Text = SalDate.Year
            ' Clearing here means the grids end up empty, not showing the previous employee's
            ' items, if loadCurrent stops before its own clear.
            AawDT.Clear()
            LonDT.Clear()
            loadCurrent()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the items already saved in credit and Depet for the selected employee, job, rank,
    ''' Syear and month. Each stored item number is turned back into its display name with findname
    ''' and paired with the saved salary. A message then says which of the two lists is empty, if
    ''' any.
    ''' </summary>
    Private Sub loadCurrent()
        Try
            Dim AawDA As SqlClient.SqlDataAdapter
            Dim LonDA As SqlClient.SqlDataAdapter
            Dim AawCmdStr As String
            Dim LonCmdStr As String
            Dim AawDTT As New DataTable
            Dim LonDTT As New DataTable
            Dim AawRow, LonRow As DataRow
            Dim jobnumber As String
            Dim rankNo As String
            Dim MonthNo As String
            Dim alawaName As String

            jobnumber = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
            rankNo = findnum("rankNo", "ranks", "jobNo", jobnumber, "rankName", Drank.Text, "", "", "", "", "", "")
            MonthNo = findnum("MonthNo", "monthes", "month", Smonth.Text, "", "", "", "", "", "", "", "")
            ' With no employee chosen, it returns before any query and leaves the grids as they
            ' were.
            If empNo.Text = "" Then
                MsgBox("إختر اسم الموظف", MsgBoxStyle.Critical)
                Exit Sub
            End If
            AawCmdStr = "select alawaNo,salary from credit where jobNo=@jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth"
            LonCmdStr = "select DepetNo,salary from Depet   where jobNo=@jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth"

            AawDA = New SqlClient.SqlDataAdapter(AawCmdStr, Con)
            AawDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            AawDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            AawDA.SelectCommand.Parameters.AddWithValue("@staffNo", empNo.Text)
            AawDA.SelectCommand.Parameters.AddWithValue("@Syear", Syear.Text)
            AawDA.SelectCommand.Parameters.AddWithValue("@Smonth", MonthNo)
            LonDA = New SqlClient.SqlDataAdapter(LonCmdStr, Con)
            LonDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            LonDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            LonDA.SelectCommand.Parameters.AddWithValue("@staffNo", empNo.Text)
            LonDA.SelectCommand.Parameters.AddWithValue("@Syear", Syear.Text)
            LonDA.SelectCommand.Parameters.AddWithValue("@Smonth", MonthNo)
            Dim MonthSalary, DebetSalary As Integer
            MonthSalary = 0
            DebetSalary = 0
            AawDT.Clear()
            LonDT.Clear()
            Dim HasALwa, HasLoan As Boolean
            AawDA.Fill(AawDTT)
            LonDA.Fill(LonDTT)
            If AawDTT.Rows.Count > 0 Then
                For Each AawRow In AawDTT.Rows
                    ' The name is looked up in Alawat by job, rank and the stored alawaNo. Rows
                    ' from credit keep their saved salary, not the default amount.
                    alawaName = findname("alawaName", "Alawat", "jobNo", jobnumber, "rankNo", rankNo, "alawaNo", AawRow(0), "", "", "", "")
                    Dim NAawRow As DataRow = AawDT.NewRow
                    NAawRow(0) = alawaName
                    NAawRow(1) = AawRow(1)
                    AawDT.Rows.Add(NAawRow)
                Next
                HasALwa = True
            Else
                HasALwa = False
            End If
            If LonDTT.Rows.Count > 0 Then
                For Each LonRow In LonDTT.Rows
                    alawaName = findname("loanName", "Loans", "jobNo", jobnumber, "rankNo", rankNo, "loanNo", LonRow(0), "", "", "", "")
                    Dim NLonRow As DataRow = LonDT.NewRow
                    NLonRow(0) = alawaName
                    NLonRow(1) = LonRow(1)
                    LonDT.Rows.Add(NLonRow)
                Next
                HasLoan = True
            Else
                HasLoan = False
            End If
            ' The check that both lists are empty comes first, so each later branch runs only when
            ' exactly one list is empty. For example, two credit rows and no Depet rows give
            ' HasALwa True and HasLoan False, which reaches the last branch.
            If (HasALwa Or HasLoan) = False Then
                MsgBox("لاتوجد علاوات أو خصومات في ملف الراتب حالياً", MsgBoxStyle.Information)
            ElseIf HasALwa = False Then
                MsgBox("لاتوجد علاوات في ملف الراتب حالية", MsgBoxStyle.Information)
            ElseIf HasLoan = False Then
                MsgBox("لاتوجد خصومات في ملف الراتب حالياً", MsgBoxStyle.Information)
            End If
            ' Each load binds a new view: Mono's grid shows only some of the rows added to a list it
            ' is already bound to.
            AlawaDG.DataSource = New DataView(AawDT)
            LDGV.DataSource = New DataView(LonDT)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grids with the defaults set up for the selected job and rank, read straight from
    ''' Alawat and Loans. Those tables already hold names, so no findname lookup is needed. Neither
    ''' the employee nor the month is used in these queries.
    ''' </summary>
    Private Sub loadDefaults()
        Dim AawDA As SqlClient.SqlDataAdapter
        Dim LonDA As SqlClient.SqlDataAdapter
        Dim AawCmdStr As String
        Dim LonCmdStr As String
        Dim AawDTT As New DataTable
        Dim LonDTT As New DataTable
        Dim jobnumber As String
        Dim rankNo As String

        jobnumber = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
        rankNo = findnum("rankNo", "ranks", "jobNo", jobnumber, "rankName", Drank.Text, "", "", "", "", "", "")
        Try
            ' Selected columns are matched by position into AawDT and LonDT: the name goes to
            ' column 0 and the amount to column 1.
            AawCmdStr = "select alawaName,amount from Alawat where jobNo=@jobNo and rankNo= @rankNo"
            LonCmdStr = "select loanName,LAmount from Loans   where jobNo=@jobNo and rankNo= @rankNo"

            AawDA = New SqlClient.SqlDataAdapter(AawCmdStr, Con)
            AawDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            AawDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            LonDA = New SqlClient.SqlDataAdapter(LonCmdStr, Con)
            LonDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            LonDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            Dim AawRow, LonRow As DataRow
            AawDT.Clear()
            LonDT.Clear()
            Dim MonthSalary, DebetSalary As Double
            MonthSalary = 0
            DebetSalary = 0
            AawDA.Fill(AawDTT)
            LonDA.Fill(LonDTT)
            For Each AawRow In AawDTT.Rows
                Dim NAawRow As DataRow = AawDT.NewRow
                NAawRow(0) = AawRow(0)
                NAawRow(1) = AawRow(1)
                MonthSalary += AawRow(1)
                AawDT.Rows.Add(NAawRow)
            Next
            For Each LonRow In LonDTT.Rows
                Dim NLonRow As DataRow = LonDT.NewRow
                NLonRow(0) = LonRow(0)
                NLonRow(1) = LonRow(1)
                DebetSalary += LonRow(1)
                LonDT.Rows.Add(NLonRow)
            Next
            AlawaDG.DataSource = New DataView(AawDT)
            LDGV.DataSource = New DataView(LonDT)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way as loadCurrent, except that the credit and Depet rows are read from the
    ''' month before the selected one. They are shown under names, ready to be saved as this month's
    ''' values.
    ''' </summary>
    Private Sub loadLastMonth()
        Dim AawDA As SqlClient.SqlDataAdapter
        Dim LonDA As SqlClient.SqlDataAdapter
        Dim AawCmdStr As String
        Dim LonCmdStr As String
        Dim AawDTT As New DataTable
        Dim LonDTT As New DataTable
        Try
            ' Like loadCurrent, it needs an employee, because staffNo is part of the key.
            If empNo.Text = "" Then
                MsgBox("إختر اسم الموظف", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim jobnumber As String
            Dim rankNo As String
            Dim MonthNo As String
            Dim alawaName As String

            jobnumber = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
            rankNo = findnum("rankNo", "ranks", "jobNo", jobnumber, "rankName", Drank.Text, "", "", "", "", "", "")
            MonthNo = findnum("MonthNo", "monthes", "month", Smonth.Text, "", "", "", "", "", "", "", "")
            ' The month before: DateSerial turns month 0 of a year into December of the year before.
            Dim LastMonth As Date = DateSerial(Syear.Text, MonthNo - 1, 1)
            AawCmdStr = "select alawaNo,salary from credit where jobNo=@jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth"
            LonCmdStr = "select DepetNo,salary from Depet   where jobNo=@jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth"

            AawDA = New SqlClient.SqlDataAdapter(AawCmdStr, Con)
            AawDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            AawDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            AawDA.SelectCommand.Parameters.AddWithValue("@staffNo", empNo.Text)
            ' Year and month are taken from LastMonth, not from Syear and MonthNo. So month 1 asks
            ' for month 12 of Syear minus 1, and month 5 asks for month 4 of the same year.
            AawDA.SelectCommand.Parameters.AddWithValue("@Syear", LastMonth.Year)
            AawDA.SelectCommand.Parameters.AddWithValue("@Smonth", LastMonth.Month)
            LonDA = New SqlClient.SqlDataAdapter(LonCmdStr, Con)
            LonDA.SelectCommand.Parameters.AddWithValue("@jobNo", jobnumber)
            LonDA.SelectCommand.Parameters.AddWithValue("@rankNo", rankNo)
            LonDA.SelectCommand.Parameters.AddWithValue("@staffNo", empNo.Text)
            LonDA.SelectCommand.Parameters.AddWithValue("@Syear", LastMonth.Year)
            LonDA.SelectCommand.Parameters.AddWithValue("@Smonth", LastMonth.Month)

            Dim MonthSalary, DebetSalary As Double
            MonthSalary = 0
            DebetSalary = 0
            AawDT.Clear()
            LonDT.Clear()
            Dim HasALwa, HasLoan As Boolean
            AawDA.Fill(AawDTT)
            LonDA.Fill(LonDTT)
            Dim AawRow, LonRow As DataRow
            If AawDTT.Rows.Count > 0 Then
                For Each AawRow In AawDTT.Rows
                    ' Names come from the stored item numbers, the same way as in loadCurrent.
                    alawaName = findname("alawaName", "Alawat", "jobNo", jobnumber, "rankNo", rankNo, "alawaNo", AawRow(0), "", "", "", "")
                    Dim NAawRow As DataRow = AawDT.NewRow
                    NAawRow(0) = alawaName
                    NAawRow(1) = AawRow(1)
                    MonthSalary += AawRow(1)
                    AawDT.Rows.Add(NAawRow)
                Next
                HasALwa = True
            Else
                HasALwa = False
            End If
            If LonDTT.Rows.Count > 0 Then
                For Each LonRow In LonDTT.Rows
                    alawaName = findname("loanName", "Loans", "jobNo", jobnumber, "rankNo", rankNo, "loanNo", LonRow(0), "", "", "", "")
                    Dim NLonRow As DataRow = LonDT.NewRow
                    NLonRow(0) = alawaName
                    NLonRow(1) = LonRow(1)
                    LonDT.Rows.Add(NLonRow)
                    DebetSalary += LonRow(1)
                Next
                HasLoan = True
            Else
                HasLoan = False
            End If
            ' The branch order follows loadCurrent, so at most one message is shown.
            If (HasALwa Or HasLoan) = False Then
                MsgBox("لاتوجد علاوات أو خصومات في ملف الشهر الماضي", MsgBoxStyle.Information)
            ElseIf HasALwa = False Then
                MsgBox("لاتوجد علاوات في ملف الشهر الماضي", MsgBoxStyle.Information)
            ElseIf HasLoan = False Then
                MsgBox("لاتوجد خصومات في ملف الراتب حالياً", MsgBoxStyle.Information)
            End If
            AlawaDG.DataSource = New DataView(AawDT)
            LDGV.DataSource = New DataView(LonDT)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the saved values and drops any edits in the grids that were not saved.
    ''' </summary>
    Private Sub currValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currValues.Click
        loadCurrent()
    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the job and rank defaults. Saving afterwards writes them
    ''' under the selected month.
    ''' </summary>
    Private Sub DefValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefValues.Click
        loadDefaults()
    End Sub

    Private Sub cloz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cloz.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the grid contents with last month's items. Saving afterwards writes them under the
    ''' selected month, not the earlier one.
    ''' </summary>
    Private Sub LastMonthVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastMonthVal.Click
        loadLastMonth()
    End Sub
    ''' <summary>
    ''' Allowances are written first, then deductions. The confirmation shows only if both finish,
    ''' because an exception from either one ends this method before the message.
    ''' </summary>
    Private Sub saveAll()
        saveCredits()
        savedepets()
        MsgBox("تم حفظ البيانات", MsgBoxStyle.Information)
    End Sub
    Private Sub saveCredits()
        Open_Con()
        For Each row As DataGridViewRow In AlawaDG.Rows
            ' Skips the grid's blank entry row, and the blank rows Mono's grid adds, so an empty
            ' line is not written as an item.
            If row.IsNewRow OrElse IsNothing(row.Cells(0).Value) OrElse IsDBNull(row.Cells(0).Value) Then Continue For
            ' Cells(0) is the item name and Cells(1) is the amount, following the column order set
            ' in the designer. An emptied amount is saved as 0.
            CrRow(row.Cells(0).Value, If(IsDBNull(row.Cells(1).Value), 0, row.Cells(1).Value), "Credit", "alawaNo")
        Next
    End Sub
    ''' <summary>
    ''' Uses the same row filter and null-amount rule as saveCredits, for the deduction grid.
    ''' </summary>
    Private Sub savedepets()
        For Each row As DataGridViewRow In LDGV.Rows
            If row.IsNewRow OrElse IsNothing(row.Cells(0).Value) OrElse IsDBNull(row.Cells(0).Value) Then Continue For
            CrRow(row.Cells(0).Value, If(IsDBNull(row.Cells(1).Value), 0, row.Cells(1).Value), "Depet", "DepetNo")
        Next
    End Sub
    ''' <summary>
    ''' Saves one grid item, where no is the item's name and am its amount. The name is turned into
    ''' an item number through Alawat or loans, depending on fld1. Tab and fld1 are joined into the
    ''' SQL text, and the only calls pass either "Credit"/"alawaNo" or "Depet"/"DepetNo". Year comes
    ''' from Syear and month from Smonth, so values loaded from last month are stored under the
    ''' month being prepared.
    ''' </summary>
    Private Sub CrRow(ByVal no As String, ByVal am As Double, ByVal Tab As String, ByVal fld1 As String)
        Dim jobnumber As String
        Dim rankNo As String
        Dim MonthNo As String
        Dim no1 As String

        jobnumber = findnum("jobNo", "Jobs", "jobTitle", DJob.Text, "", "", "", "", "", "", "", "")
        rankNo = findnum("rankNo", "ranks", "jobNo", jobnumber, "rankName", Drank.Text, "", "", "", "", "", "")
        MonthNo = findnum("MonthNo", "monthes", "month", Smonth.Text, "", "", "", "", "", "", "", "")
        If fld1 = "alawaNo" Then
            no1 = findnum("alawaNo", "Alawat", "jobNo", jobnumber, "rankNo", rankNo, "alawaName", no, "", "", "", "")
        Else
            no1 = findnum("loanNo", "loans", "jobNo", jobnumber, "rankNo", rankNo, "loanName", no, "", "", "", "")
        End If
        Dim Chk_Insert As New SqlClient.SqlCommand
        Dim Ins_insert As New SqlClient.SqlCommand
        Dim Up_insert As New SqlClient.SqlCommand
        Chk_Insert.Connection = Con
        Ins_insert.Connection = Con
        ' Counts existing rows with the full key, including the item number, to choose between
        ' insert and update.
        Chk_Insert.CommandText = "select count(*) from " & Tab & " where jobNo = @jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth and " & fld1 & "=@no"
        Chk_Insert.Parameters.AddWithValue("@jobNo", jobnumber)
        Chk_Insert.Parameters.AddWithValue("@rankNo", rankNo)
        Chk_Insert.Parameters.AddWithValue("@staffNo", empNo.Text)
        Chk_Insert.Parameters.AddWithValue("@Syear", Syear.Text)
        Chk_Insert.Parameters.AddWithValue("@Smonth", MonthNo)
        Chk_Insert.Parameters.AddWithValue("@no", no1)
        Open_Con()
        ' The insert names no columns, so its seven values go into the table's columns by
        ' position, in this order.
        If Chk_Insert.ExecuteScalar = 0 Then
            Ins_insert.CommandText = "insert into " & Tab & " values(@jobNo,@rankNo,@staffNo,@Syear,@Smonth,@no,@am)"
            Ins_insert.Parameters.AddWithValue("@jobNo", jobnumber)
            Ins_insert.Parameters.AddWithValue("@rankNo", rankNo)
            Ins_insert.Parameters.AddWithValue("@staffNo", empNo.Text)
            Ins_insert.Parameters.AddWithValue("@Syear", Syear.Text)
            Ins_insert.Parameters.AddWithValue("@Smonth", MonthNo)
            Ins_insert.Parameters.AddWithValue("@no", no1)
            Ins_insert.Parameters.AddWithValue("@am", am)
            Open_Con()
            Ins_insert.ExecuteNonQuery()
            Close_Con()
        Else
            ' When a row already exists, only its salary changes. Saving the same item twice
            ' updates it and adds no second row, and every row matching the key gets the new
            ' amount.
            Ins_insert.CommandText = "update " & Tab & " set salary=@am where jobNo = @jobNo and rankNo= @rankNo and staffNo=@staffNo and Syear=@Syear and Smonth=@Smonth and " & fld1 & "=@no"
            Ins_insert.Parameters.AddWithValue("@am", am)
            Ins_insert.Parameters.AddWithValue("@jobNo", jobnumber)
            Ins_insert.Parameters.AddWithValue("@rankNo", rankNo)
            Ins_insert.Parameters.AddWithValue("@staffNo", empNo.Text)
            Ins_insert.Parameters.AddWithValue("@Syear", Syear.Text)
            Ins_insert.Parameters.AddWithValue("@Smonth", MonthNo)
            Ins_insert.Parameters.AddWithValue("@no", no1)
            Open_Con()

            Ins_insert.ExecuteNonQuery()
            Close_Con()
        End If
        Close_Con()
    End Sub

    Private Sub Sava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sava.Click
        saveAll()
    End Sub

#Region "Links"
    ''' <summary>
    ''' Each link opens a reference form for its list, shown as an MDI child of main, so the
    ''' underlying lists can be edited from this form.
    ''' </summary>
    Private Sub jobLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles jobLink.LinkClicked
        JobTypes.MdiParent = main
        JobTypes.Show()
    End Sub
    Private Sub ranksLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ranksLink.LinkClicked
        JobRanks.MdiParent = main
        JobRanks.Show()
    End Sub
    Private Sub alawaLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles alawaLink.LinkClicked
        JobAlawa.MdiParent = main
        JobAlawa.Show()
    End Sub
    Private Sub debitLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles debitLink.LinkClicked
        JobDepet.MdiParent = main
        JobDepet.Show()
    End Sub
    Private Sub employeeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles employeeLink.LinkClicked
        staff.MdiParent = main
        staff.Show()
    End Sub
#End Region
End Class
