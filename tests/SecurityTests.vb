' Log in (security.secur) and the Security menu's screens, through the program's forms and the stand-in.
Public Class SecurityTests
    Sub New()
        PrepareHere()
        disalbleall()
    End Sub

    Shared Sub AddUser(ByVal id As String, ByVal pswd As String, ByVal ParamArray privs() As String)
        Table("insert into users (userId, userFname, userType, pswd" & String.Concat(privs.Select(Function(p) ", " & p)) & ") values (@p0, @p0, N'ضيف', @p1" & String.Concat(privs.Select(Function(p) ", 1")) & ")", id, pswd)
    End Sub

    ''' <summary>Asserts that, of all the items the privilege groups hold, exactly those of the given groups are enabled.</summary>
    Shared Sub EnabledAre(ByVal ParamArray groups()() As ToolStripItem)
        initiaItems()
        Dim all()() As ToolStripItem = {BDEMenuItems, EssDEMenuItems, Cr1DEMenuItems, Cr2DEMenuItems, PreOperMenuItems, AdvOperMenuItems, AudOperMenuItems, PreSecMenuItems, AdvSecMenuItems, DispQuMenuItems, DispRepMenuItems, EDEToolStrItems, EssDEToolStrItems, Cr1DEToolStrItems, Cr2DEToolStrItems, preOperToolStrItems, advOperToolStrItems, PreSecToolStrItems, DispQrToolStrItems}
        Dim names = Function(g()() As ToolStripItem) g.SelectMany(Function(a) a).Where(Function(i) i IsNot Nothing).Distinct().Select(Function(i) i.Name).OrderBy(Function(n) n).ToList()
        Assert.Equal(names(groups), names(all.Select(Function(a) a.Where(Function(i) i IsNot Nothing AndAlso i.Enabled).ToArray()).ToArray()))
    End Sub

    <Fact>
    Sub RightPasswordEnablesExactlyTheUsersItemsAndWritesALogRow()
        AddUser("t4", "p4", "BasicDataEntering", "dispReports")
        Assert.Empty(Run(Sub() secur("t4", "p4")))
        EnabledAre(BDEMenuItems, EDEToolStrItems, DispRepMenuItems)
        Assert.Equal("مستوى المستخدم:ضيف", VeldaVik.My.MyProject.Forms.main.StatusStrip.Items(2).Text)
        Assert.Equal(1, Scalar("select count(*) from Log where LogEvent = N'تسجيل الدخول' and Accountant = @p0", "t4"))
    End Sub

    <Fact>
    Sub TheFirstLoginEnablesOnlyTheUsersItemsAndClosingLogsOut()
        VeldaVik.My.MyProject.Forms.main = Nothing
        AddUser("t9", "p9", "BasicDataEntering")
        Assert.Empty(Run(Sub() secur("t9", "p9")))
        Dim m = VeldaVik.My.MyProject.Forms.main
        Assert.False(m.SpClient.Enabled Or m.AllCliens.Enabled Or m.spentItemMenu.Enabled)
        m.MainClose.PerformClick()
        Assert.Equal(1, Scalar("select count(*) from Log where LogEvent = N'تسجيل الخروج' and Accountant = @p0", "t9"))
    End Sub

    <Fact>
    Sub WrongPasswordEnablesNothing()
        Assert.Equal({"تأكد من كلمة المرور"}, Run(Sub() secur("admin", "wrong")))
        EnabledAre()
    End Sub

    <Fact>
    Sub NewUserAddsAUserWhoCanLogIn()
        Dim f = VeldaVik.My.MyProject.Forms.NewUser
        f.Show()
        Assert.Equal({"أدخل اسم المستخدم"}, Run(Sub() f.SavNew.PerformClick()))
        f.user.Text = "t5" : f.Fname.Text = "Five" : f.pswd1.Text = "p5" : f.pswd2.Text = "p5" : f.userType.SelectedIndex = 1
        Assert.Equal({"تم إضافة المستخدم بنجاح"}, Run(Sub() f.SavNew.PerformClick()))
        Assert.Equal({"اسم المستخدم موجود مسبقاً"}, Run(Sub() f.SavNew.PerformClick()))
        f.Close()
        Assert.Empty(Run(Sub() secur("t5", "p5")))
        Assert.Equal("t5", userId)
        EnabledAre()
    End Sub

    <Fact>
    Sub PrivilegeChangesWhatLoginEnables()
        AddUser("t6", "p6", "advSecurity")
        Dim f = VeldaVik.My.MyProject.Forms.Privilege
        f.Show()
        f.user.SelectedIndex = f.user.FindStringExact("t6")
        Assert.True(f.advSecurity.Checked)
        f.advSecurity.Checked = False : f.priSecurity.Checked = True : f.CriticalDataEntering1.Checked = True
        Run(Sub() f.SavPriv.PerformClick())
        f.Close()
        Run(Sub() secur("t6", "p6"))
        EnabledAre(PreSecMenuItems, PreSecToolStrItems, Cr1DEMenuItems, Cr1DEToolStrItems)
    End Sub

    <Fact>
    Sub DeleteUserRemovesTheUser()
        AddUser("t7", "p7")
        Dim f = VeldaVik.My.MyProject.Forms.DeleteUser
        f.Show()
        f.user.SelectedIndex = f.user.FindStringExact("t7")
        Run(Sub() f.delUser.PerformClick(), DialogResult.Yes)
        f.Close()
        Assert.Equal(0, Scalar("select count(*) from users where userId = @p0", "t7"))
    End Sub

    <Fact>
    Sub ChangePwdChangesThePasswordLoginChecks()
        AddUser("t8", "old")
        Dim f = VeldaVik.My.MyProject.Forms.ChangePwd
        f.Show()
        f.user.Text = "t8"
        Assert.Equal({"أدخل كلمة المرور القديمة"}, Run(Sub() f.changeIt.PerformClick()))
        f.oPass.Text = "old" : f.nPass.Text = "new" : f.verfy.Text = "new"
        Assert.Equal({"تم تغيير كلمة المرور بنجاح"}, Run(Sub() f.changeIt.PerformClick()))
        f.Close()
        Assert.Equal({"تأكد من كلمة المرور"}, Run(Sub() secur("t8", "old")))
        Assert.Empty(Run(Sub() secur("t8", "new")))
        Assert.Equal("t8", userId)
    End Sub

    <Fact>
    Sub UserInfoListsMaskedPasswords()
        Dim f = VeldaVik.My.MyProject.Forms.UserInfo
        f.Show()
        Dim dt As DataTable = f.dgrid.DataSource
        f.Close()
        Assert.Equal("****", dt.Select("userId = 'admin'")(0)("pswd"))
    End Sub

    <Fact>
    Sub LogDataShowsTheLogRows()
        Run(Sub() secur("admin", "1234"))
        Dim f = VeldaVik.My.MyProject.Forms.LogData
        f.Show()
        Dim n = CType(f.dgrid.DataSource, DataSet).Tables("Log").Rows.Count
        f.Close()
        Assert.Equal(CInt(Scalar("select count(*) from Log")), n)
    End Sub

    <Fact>
    Sub BackupWritesADumpOfTheAttachedDatabase()
        Dim f = VeldaVik.My.MyProject.Forms.backup
        f.Show()
        ' The save dialog is answered with its own Save button, so the file goes where a user's would.
        Dim saver As New Timer With {.Interval = 200}
        AddHandler saver.Tick, Sub()
                                   For Each b In Application.OpenForms.Cast(Of Form).SelectMany(Function(d) d.Controls.Cast(Of Control)).OfType(Of Button).Where(Function(x) x.Text.Replace("&", "") = "Save").ToList()
                                       b.PerformClick()
                                   Next
                               End Sub
        saver.Start()
        Try
            Run(Sub() f.backingup.PerformClick())
        Finally
            saver.Stop()
            f.Close()
        End Try
        Dim file = f.SaveFileDialog1.FileName
        Assert.True(IO.Path.IsPathRooted(file), file)
        Assert.Contains("CREATE TABLE `users`", IO.File.ReadAllText(file))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Sub ServerListSavesTheServerTheNextConnectionUses()
        Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "serverName.txt"), keep = IO.File.ReadAllText(file)
        Try
            Dim f = VeldaVik.My.MyProject.Forms.serverList
            Run(Sub() f.Show())
            f.cmbServers.Text = "127.0.0.1,9"
            f.UpServ.PerformClick()
            Assert.Equal("127.0.0.1,9", IO.File.ReadAllLines(file)(0))
            Assert.StartsWith("Data Source=127.0.0.1,9;", connString)
        Finally
            IO.File.WriteAllText(file, keep)
            PrepareHere()
        End Try
    End Sub
End Class
