Imports System.Data.SqlClient

''' <summary>
''' Controls what a signed-in user can reach in the main window. Menu and tool strip items are
''' grouped into arrays, one per privilege. login reads each group's privilege column from the users
''' table for the current userId and enables the granted groups, while disalbleall and the sign-out
''' routines disable them all. secur checks credentials and drives login, recLog writes sign-in and
''' sign-out events to the Log table, and check gates a single form. Every database step opens and
''' closes the shared connection.
''' </summary>
Module security
    ''' <summary>
    ''' The arrays are declared by upper bound, so (6) holds seven items; initiaItems fills them
    ''' from main, and any slot it never assigns stays Nothing.
    ''' </summary>
    Public BDEMenuItems(6) As ToolStripItem
    Public EssDEMenuItems(3) As ToolStripItem
    Public Cr1DEMenuItems(2) As ToolStripItem
    Public Cr2DEMenuItems(3) As ToolStripItem
    Public PreOperMenuItems(4) As ToolStripItem
    Public AdvOperMenuItems(0) As ToolStripItem
    Public AudOperMenuItems(3) As ToolStripItem
    Public PreSecMenuItems(0) As ToolStripItem
    Public AdvSecMenuItems(6) As ToolStripItem
    Public DispQuMenuItems(11) As ToolStripItem
    Public DispRepMenuItems(4) As ToolStripItem
    Public EDEToolStrItems(2) As ToolStripButton
    Public EssDEToolStrItems(1) As ToolStripButton
    Public Cr1DEToolStrItems(2) As ToolStripButton
    Public Cr2DEToolStrItems(1) As ToolStripButton
    Public preOperToolStrItems(1) As ToolStripButton
    Public advOperToolStrItems(0) As ToolStripButton
    Public PreSecToolStrItems(0) As ToolStripButton
    Public DispQrToolStrItems(6) As ToolStripButton
    Public DispRepToolStrItems(3) As ToolStripButton
    ''' <summary>
    ''' Re-reads every item from main each time it runs. The enabling and disabling routines call it
    ''' first, so the array they were handed is filled before they loop over it. An error shows a
    ''' message box and leaves the later assignments undone.
    ''' </summary>
    Public Sub initiaItems()
        Try
            BDEMenuItems(0) = main.BDEREG
            BDEMenuItems(1) = main.BDEOFF
            BDEMenuItems(2) = main.unitPar
            BDEMenuItems(3) = main.reposit
            BDEMenuItems(4) = main.insCompanies
            BDEMenuItems(5) = main.incoCats
            BDEMenuItems(6) = main.incoItems
            EssDEMenuItems(0) = main.feesCato
            EssDEMenuItems(1) = main.theFees
            EssDEMenuItems(2) = main.clientComps
            EssDEMenuItems(3) = main.clientMenu
            Cr1DEMenuItems(0) = main.importBill1
            Cr1DEMenuItems(1) = main.iBillMan
            Cr1DEMenuItems(2) = main.ibillBack
            Cr2DEMenuItems(0) = main.tBillico
            Cr2DEMenuItems(1) = main.tBillMan
            Cr2DEMenuItems(2) = main.tBillBackIco
            Cr2DEMenuItems(3) = main.invReg
            PreOperMenuItems(0) = main.TransPerm
            PreOperMenuItems(1) = main.empSalaries
            ' invReg sits in both Cr2DEMenuItems and PreOperMenuItems, so either privilege enables
            ' it.
            PreOperMenuItems(2) = main.invReg
            PreOperMenuItems(3) = main.cashTra
            PreOperMenuItems(4) = main.curTransf
            PreSecMenuItems(0) = main.ChPassword
            AdvSecMenuItems(0) = main.CrNewUserMenuItem
            AdvSecMenuItems(1) = main.UserInfoTool
            AdvSecMenuItems(2) = main.UpUserData
            AdvSecMenuItems(3) = main.DelUserMenuItem
            AdvSecMenuItems(4) = main.GrantPrivilege
            AdvSecMenuItems(5) = main.LoginOutData
            AdvSecMenuItems(6) = main.backupitem
            DispQuMenuItems(0) = main.SpClient
            DispQuMenuItems(1) = main.AllCliens
            DispQuMenuItems(2) = main.salesAnalysis
            DispQuMenuItems(3) = main.spImposter
            DispQuMenuItems(4) = main.AllImpo
            DispQuMenuItems(5) = main.salesTrans
            DispQuMenuItems(6) = main.purTrans
            DispQuMenuItems(7) = main.spentTrans
            DispQuMenuItems(8) = main.cashDesk
            DispQuMenuItems(9) = main.currList
            DispQuMenuItems(10) = main.AboutEx
            DispQuMenuItems(11) = main.dailySalesub
            DispRepMenuItems(0) = main.PurBillRep
            DispRepMenuItems(1) = main.sbillRep
            DispRepMenuItems(2) = main.spentItemMenu
            DispRepMenuItems(3) = main.PurBillRep
            DispRepMenuItems(4) = main.finalMItem

            'ToolStrip items--------------------------------------------------------------------------------
            EDEToolStrItems(0) = main.catat
            EDEToolStrItems(1) = main.itemIco
            EDEToolStrItems(2) = main.repositIcon
            Cr1DEToolStrItems(0) = main.iBillico
            Cr1DEToolStrItems(1) = main.iBBack
            Cr1DEToolStrItems(2) = main.manbillic
            Cr2DEToolStrItems(0) = main.SBil
            Cr2DEToolStrItems(1) = main.SBMan
            preOperToolStrItems(0) = main.spentBils
            preOperToolStrItems(1) = main.emSalIco
            PreSecToolStrItems(0) = main.chPwrd
            DispQrToolStrItems(0) = main.FMlist
            DispQrToolStrItems(1) = main.currCovert
            DispQrToolStrItems(2) = main.purStatus
            DispQrToolStrItems(3) = main.deskStatus
            DispQrToolStrItems(4) = main.salesSatus
            DispQrToolStrItems(5) = main.Plist
            DispQrToolStrItems(6) = main.dailySal
            'end toolstrip-----------------------------------------------------------------------------------
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets Enabled on every entry that is not Nothing; ToolStripButton arrays also pass here
    ''' through array covariance.
    ''' </summary>
    Public Sub EnabligItems(ByVal itemsToEnable() As ToolStripItem)
        initiaItems()
        Try
            For i As Integer = 0 To itemsToEnable.Length - 1
                If itemsToEnable(i) IsNot Nothing Then itemsToEnable(i).Enabled = True
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub EnabligIcons(ByVal itemsToEnable() As ToolStripButton)
        initiaItems()
        Try
            For i As Integer = 0 To itemsToEnable.Length - 1
                itemsToEnable(i).Enabled = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike EnabligItems, this loop has no Nothing check, so an unfilled slot raises an exception
    ''' that the empty Catch absorbs, leaving the rest of that array unchanged.
    ''' </summary>
    Public Sub disablingItems(ByVal itemsToEnable() As ToolStripItem)
        initiaItems()
        Try
            For i As Integer = 0 To itemsToEnable.Length - 1
                itemsToEnable(i).Enabled = False
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub disablingIcons(ByVal itemsToEnable() As ToolStripButton)
        initiaItems()
        Try
            For i As Integer = 0 To itemsToEnable.Length - 1
                itemsToEnable(i).Enabled = False
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns every group off, one array per call. Each call handles its own errors, so one failing
    ''' array does not stop the others.
    ''' </summary>
    Public Sub disalbleall()
        Try
            disablingIcons(EDEToolStrItems)
            disablingIcons(EssDEToolStrItems)
            disablingIcons(advOperToolStrItems)
            disablingIcons(PreSecToolStrItems)
            disablingIcons(DispQrToolStrItems)
            disablingIcons(Cr1DEToolStrItems)
            disablingIcons(Cr2DEToolStrItems)
            disablingIcons(preOperToolStrItems)
            disablingItems(BDEMenuItems)
            disablingItems(EssDEMenuItems)
            disablingItems(Cr1DEMenuItems)
            disablingItems(Cr2DEMenuItems)
            disablingItems(PreOperMenuItems)
            disablingItems(AdvOperMenuItems)
            disablingItems(AudOperMenuItems)
            disablingItems(PreSecMenuItems)
            disablingItems(AdvSecMenuItems)
            disablingItems(DispQuMenuItems)
            disablingItems(DispRepMenuItems)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub init()
        userId = ""
        userName = "ÖíÝ"
        level = 3
    End Sub
    ''' <summary>
    ''' Clears the session and disables the whole menu strip in one step, without logging or
    ''' touching tool strip buttons.
    ''' </summary>
    Sub logoff()
        userId = ""
        userName = ""
        level = 0
        main.MenuStrip1.Enabled = False

    End Sub
    ''' <summary>
    ''' Enables, group by group, the items whose privilege column is true for this user. It never
    ''' disables anything, so items from an earlier session stay enabled unless disalbleall ran
    ''' first. After the checks it logs the sign-in and passes type to the status bar as the level.
    ''' </summary>
    Sub login(ByVal id As String, ByVal FullN As String, ByVal type As String)
        userId = id
        userName = FullN
        checkPrivilege("BasicDataEntering", BDEMenuItems)
        checkPrivilege("EssDataEntering", EssDEMenuItems)
        checkPrivilege("CriticalDataEntering1", Cr1DEMenuItems)
        checkPrivilege("CriticalDataEntering2", Cr2DEMenuItems)
        checkPrivilege("priOperations", PreOperMenuItems)
        checkPrivilege("advOperations", AdvOperMenuItems)
        checkPrivilege("AuditingOperations", AudOperMenuItems)
        checkPrivilege("priSecurity", PreSecMenuItems)
        checkPrivilege("advSecurity", AdvSecMenuItems)
        checkPrivilege("dispQuery", DispQuMenuItems)
        checkPrivilege("dispReports", DispRepMenuItems)
        ' This ToolStripButton array passes as ToolStripItem() through array covariance;
        ' EnabligItems skips its Nothing slots.
        checkPrivilege("dispReports", DispRepToolStrItems)
        checkPrivilegeIc("BasicDataEntering", EDEToolStrItems)
        checkPrivilegeIc("EssDataEntering", EssDEToolStrItems)
        checkPrivilegeIc("CriticalDataEntering1", Cr1DEToolStrItems)
        checkPrivilegeIc("CriticalDataEntering2", Cr2DEToolStrItems)
        checkPrivilegeIc("priOperations", preOperToolStrItems)
        checkPrivilegeIc("advOperations", advOperToolStrItems)
        checkPrivilegeIc("priSecurity", PreSecToolStrItems)
        checkPrivilegeIc("dispQuery", DispQrToolStrItems)
        recLog("تسجيل الدخول", userName)
        info(userName, type)

    End Sub
    ''' <summary>
    ''' Logs the sign-out, resets the session and disables all groups; level 0 becomes the string
    ''' "0" for the status bar.
    ''' </summary>
    Sub mainClose()
        recLog("تسجيل الخروج", userName)
        userId = ""
        userName = "لا يوجد"
        level = 0
        info(userName, level)
        disalbleall()
    End Sub
    ''' <summary>
    ''' Same steps as mainClose, then shows SysLogin with ShowDialog, so this call returns only
    ''' after that dialog closes.
    ''' </summary>
    Sub Logingoff()
        recLog("تسجيل الخروج", userName)
        userId = ""
        userName = "لا يوجد"
        level = 0
        info(userName, level)
        disalbleall()
        SysLogin.ShowDialog()
    End Sub
    ''' <summary>
    ''' Checks an id and password against the users table and, on a match, starts the session
    ''' through login.
    ''' </summary>
    Sub secur(ByVal UserId As String, ByVal Pass As String)
        Dim cmd As New SqlCommand, ds As New DataSet
        Dim ssql As String = "", ct As DialogResult
        Try
            ' This local userName shadows the module-level one; the session name is set only
            ' inside login.
            Dim foundId As String = "", userName As String = "", Level As String = "", thePassw As String = ""

            Dim userExists As Integer = 0
            Open_Con()
            ' Open_Con swallows its own errors, so a connection that is still closed here means
            ' all five attempts failed.
            If Con.State = ConnectionState.Closed Then
                ct = MessageBox.Show(" خطأ في الاتصال بالسيرفر هل تريد ضبط اعدادات السيرفر؟", "admin", MessageBoxButtons.YesNo)
                If ct = DialogResult.Yes Then serverList.Show()
                Exit Sub
            End If
            cmd.CommandText = "select count(userId) from users where userId=@uid"
            cmd.Parameters.AddWithValue("@uid", If(UserId, ""))
            cmd.Connection = Con
            userExists = cmd.ExecuteScalar
            ' For an Integer, Nothing equals 0, so both tests check for a count of zero.
            If userExists = Nothing Or userExists = 0 Then
                MsgBox("المستخدم غير موجود")
            Else
                ssql = "select userId,userFname,userType,pswd from users where userId=@uid"
                Dim dadp As New SqlDataAdapter(ssql, Con)
                dadp.SelectCommand.Parameters.AddWithValue("@uid", If(UserId, ""))
                dadp.Fill(ds, "data")
                ' Columns are read by position, in the order of the select list, from the first
                ' matching row.
                foundId = ds.Tables(0).Rows(0)(0)
                userName = ds.Tables(0).Rows(0)(1)
                Level = ds.Tables(0).Rows(0)(2)
                thePassw = ds.Tables(0).Rows(0)(3)
                ' Plain string comparison, so case and trailing spaces count.
                If Pass = thePassw Then
                    login(foundId, userName, Level)
                    SysLogin.Close()
                    ' chkQr runs after login has set the module userId that its query filters on.
                    If chkQr("dispQuery") = True Then
                        itemsValidation.MdiParent = main
                        itemsValidation.Show()
                    End If
                    ' Exit Sub skips the Close_Con below, but chkQr has already closed the
                    ' connection on this path.
                    Exit Sub
                Else
                    MsgBox("تأكد من كلمة المرور")
                    SysLogin.UserIdtxt.ResetText()
                    SysLogin.Password.ResetText()
                End If

            End If
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message & "ffffff")
        End Try

    End Sub
    ''' <summary>
    ''' Fills the first three status strip panels with user, sign-in time and level; the user shown
    ''' is the module-level userName.
    ''' </summary>
    Private Sub info(ByVal UName As String, ByVal Lv As String)

        main.StatusStrip.Items(0).Text = "المستخدم الحالي:" & userName
        main.StatusStrip.Items(0).ForeColor = Color.Blue
        main.StatusStrip.Items(1).Text = "زمن الدخول:" & Now.ToString
        main.StatusStrip.Items(1).ForeColor = Color.Brown
        main.StatusStrip.Items(2).Text = "مستوى المستخدم:" & Lv
        main.StatusStrip.Items(2).ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Inserts one row into Log by column order: event text, account name, and the current time as
    ''' a culture-formatted string.
    ''' </summary>
    Public Sub recLog(ByVal LogEv As String, ByVal AccntName As String)
        Dim cmd As New SqlCommand, [cstr] As String, EvTime As String
        Try
            EvTime = Now.ToString
            [cstr] = "insert into Log values(@ev , @acc , @tm)"
            cmd.CommandText = [cstr]
            cmd.Parameters.AddWithValue("@ev", If(LogEv, ""))
            cmd.Parameters.AddWithValue("@acc", If(AccntName, ""))
            cmd.Parameters.AddWithValue("@tm", EvTime)
            cmd.Connection = Con
            Open_Con()
            cmd.ExecuteNonQuery()
            Close_Con()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Privilege is placed into the SQL text as a column name, so it must name a column of users,
    ''' while the id goes in as a parameter.
    ''' </summary>
    Private Function chkQr(ByVal Privilege As String)
        Dim cmd As New SqlCommand, res As Boolean
        With cmd
            .Connection = Con
            .CommandText = "select " & Privilege & " from users where userId=@uid"
            .Parameters.AddWithValue("@uid", If(userId, ""))
            Open_Con()
            ' A missing row makes ExecuteScalar return Nothing, which converts to False, and a
            ' database null also yields False.
            If Not IsDBNull(cmd.ExecuteScalar) Then
                res = .ExecuteScalar
            Else
                res = False
            End If
            Close_Con()
        End With
        Return res
    End Function
    ''' <summary>
    ''' Enables every control on the form when the user holds Privilege; otherwise shows a refusal
    ''' titled with the user name and leaves the form as it is.
    ''' </summary>
    Public Sub check(ByVal Privilege As String, ByVal f As Form)
        Dim cmd As New SqlCommand, res As Boolean
        With cmd
            .Connection = Con
            .CommandText = "select " & Privilege & " from users where userId=@uid"
            .Parameters.AddWithValue("@uid", If(userId, ""))
            Open_Con()

            Dim v As Object = .ExecuteScalar
            ' AndAlso keeps CBool from running on DBNull; Nothing from a missing row converts to
            ' False.
            res = Not IsDBNull(v) AndAlso CBool(v)
            Close_Con()
            If res = True Then
                ena(f)
            Else
                MsgBox("ليس لديك الصلاحية لاستخدام هذه النافذة  نرجو مخاطبة مشرفك لمنحك هذه الصلاحية", MsgBoxStyle.Information, userName)

            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs the same privilege query as check, but a true result enables a group of menu items, and
    ''' a false result changes nothing.
    ''' </summary>
    Public Sub checkPrivilege(ByVal Privilege As String, ByVal ItemList() As ToolStripItem)
        Dim cmd As New SqlCommand, res As Boolean
        With cmd
            .Connection = Con
            .CommandText = "select " & Privilege & " from users where userId=@uid"
            .Parameters.AddWithValue("@uid", If(userId, ""))
            Open_Con()
            Dim v As Object = .ExecuteScalar
            res = Not IsDBNull(v) AndAlso CBool(v)
            Close_Con()
            If res = True Then
                EnabligItems(ItemList)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reuses EnabligItems rather than EnabligIcons, so Nothing slots are skipped instead of
    ''' raising a message box.
    ''' </summary>
    Public Sub checkPrivilegeIc(ByVal Privilege As String, ByVal IconList() As ToolStripButton)
        Dim cmd As New SqlCommand, res As Boolean
        With cmd
            .Connection = Con
            .CommandText = "select " & Privilege & " from users where userId=@uid"
            .Parameters.AddWithValue("@uid", If(userId, ""))
            Open_Con()
            Dim v As Object = .ExecuteScalar
            res = Not IsDBNull(v) AndAlso CBool(v)
            Close_Con()
            If res = True Then
                EnabligItems(IconList)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only the form's direct child controls change; nested controls follow their container's
    ''' Enabled state.
    ''' </summary>
    Public Sub disable(ByVal x As Form)

        For Each c As Control In x.Controls
            c.Enabled = False
        Next
    End Sub
    ''' <summary>
    ''' check calls this mirror of disable to open a form's controls once access is granted.
    ''' </summary>
    Public Sub ena(ByVal x As Form)

        For Each c As Control In x.Controls
            c.Enabled = True
        Next
    End Sub

End Module
