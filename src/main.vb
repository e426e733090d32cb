' Acts as the application's MDI container. Nearly every handler attaches a form's default instance
' as an MDI child of this window and shows it, so the menu items and toolbar buttons are only
' routes into those forms. On load, only the en-US and en-CA cultures go on to the modal login;
' the culture name is recorded, and then setDefaults is called. Logout closes every MDI child
' before calling Logingoff, and the close command calls security.mainClose before disposing this
' form. The three report entries share BillsPars and differ only in the string they store in
' PRepSource before showing it.
Imports System.Data.OleDb
Imports System.Runtime.CompilerServices
''' <summary>
''' Every handler that sets MdiParent = Me relies on this form having IsMdiContainer set to True.
''' Windows Forms throws ArgumentException when a form that is not an MDI container is assigned as
''' MdiParent.
''' </summary>
Public Class main
    Private Sub CrNewUserMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrNewUserMenuItem.Click
        ' NewUser is referenced by its type name, so Visual Basic's default instance is used.
        ' Repeated clicks bring back the one open instance rather than opening duplicates. Once
        ' that instance has been closed and disposed, the next access creates a fresh one.
        NewUser.MdiParent = Me
        NewUser.Show()
    End Sub
    Private Sub Menuregions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDEREG.Click
        ' cats is also opened from catat. Both handlers go through the same default instance, so
        ' either entry shows the same single window.
        cats.MdiParent = Me
        cats.Show()
    End Sub
    Private Sub MenuOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDEOFF.Click
        ' itemIco opens this same items instance, so the menu entry and the toolbar icon never
        ' produce two item windows.
        items.MdiParent = Me
        items.Show()
    End Sub
    Private Sub Mproject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub patrol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub agreMach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub insectool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub neutral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub proLogist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The culture gate runs before anything else, so setDefaults and the rest of the session
    ''' always start after the culture decision.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The test is an exact match on CurrentCulture.Name. For example, "en-GB" or "ar-SA"
            ' fails both comparisons and falls to the Else branch, even though the language is
            ' English in the first case.
            If System.Globalization.CultureInfo.CurrentCulture.Name = "en-US" Then
                ' ShowDialog blocks until SysLogin closes. As a result, cult is assigned and
                ' setDefaults runs only after the login window is dismissed. Its DialogResult is
                ' not examined here.
                SysLogin.ShowDialog()
                cult = "en-US"
            ElseIf System.Globalization.CultureInfo.CurrentCulture.Name = "en-CA" Then
                SysLogin.ShowDialog()
                cult = "en-CA"
            Else
                ' The message asks the user to switch the regional format in the Control Panel to
                ' English US or Canada. The form is then closed instead of proceeding to login.
                MsgBox("يجب تغيير الفورمات في إعدادات اللغة في لوحة التحكم الى English US or Canada")
                Me.Close()
            End If
            ' setDefaults sits after the If block, so it is reached in all three branches,
            ' including right after Me.Close in the unsupported-culture branch, unless an earlier
            ' step throws.
            setDefaults()
        Catch ex As Exception
            ' Any exception from the login dialog, from Close or from setDefaults is reduced to
            ' its message in a box, and loading carries on from there.
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub MainClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainClose.Click
        ' security.mainClose is called while this form is still intact. Disposing afterwards also
        ' disposes the open MDI children that belong to it.
        security.mainClose()
        Me.Dispose()
    End Sub
    Private Sub proList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub mainLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainLogOut.Click
        ' Children are closed before Logingoff so that no open window remains on screen once the
        ' session ends. A child that cancels its own FormClosing stays open regardless.
        closeAll()
        Logingoff()
    End Sub
    ''' <summary>
    ''' MdiChildren returns an array of the current children, so closing forms inside the loop does
    ''' not alter the sequence being iterated. An empty array simply skips the loop.
    ''' </summary>
    Private Sub closeAll()
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next
    End Sub
    Private Sub fees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub feesPush_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub renewcot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub UserInfoTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserInfoTool.Click
        UserInfo.MdiParent = Me
        UserInfo.Show()
    End Sub
    Private Sub DelUserMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelUserMenuItem.Click
        DeleteUser.MdiParent = Me
        DeleteUser.Show()
    End Sub
    Private Sub ChPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChPassword.Click

        ChangePwd.MdiParent = Me
        ChangePwd.Show()

    End Sub
    Private Sub GrantPrivilege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrantPrivilege.Click
        Privilege.MdiParent = Me
        Privilege.Show()
    End Sub
    Private Sub LoginOutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginOutData.Click
        LogData.MdiParent = Me
        LogData.Show()
    End Sub
    Private Sub backupitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backupitem.Click
        ' This is the only form-opening handler wrapped in Try. An exception from assigning
        ' MdiParent or from showing backup is shown as a message instead of propagating out of the
        ' click event.
        Try
            backup.MdiParent = Me
            backup.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub proCorpDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub allreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub UpUserData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpUserData.Click
        UpdateUserData.MdiParent = Me
        UpdateUserData.Show()
    End Sub
    Private Sub proInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub renterss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateUserData.MdiParent = Me
        UpdateUserData.Show()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub
    Private Sub aboutme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutme.Click
        ' No MdiParent is assigned here, so SplashScreen1 opens as a separate top-level window
        ' outside the MDI client area.
        SplashScreen1.Show()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catat.Click
        cats.MdiParent = Me
        cats.Show()
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub addmoza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub SettingsStr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsStr.Click

    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FMlist.Click
        ' currList opens the same currencyList instance, so both the FMlist button and that menu
        ' item lead to one window.
        currencyList.MdiParent = Me
        currencyList.Show()
    End Sub
    Private Sub mozACtss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finalMItem.Click

    End Sub
    Private Sub ActStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActStats.Click

    End Sub
    Private Sub حسابزكاةالانعامToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub feesCats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles feesCato.Click
        ' The control names do not match the forms they open: feesCato opens importComps, and
        ' theFees below opens importers.
        importComps.MdiParent = Me
        importComps.Show()
    End Sub
    Private Sub theFees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theFees.Click
        importers.MdiParent = Me
        importers.Show()
    End Sub
    Private Sub progs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles progs.Click

    End Sub
    Private Sub invReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invReg.Click
        ' spentBils also opens invoices, so this entry and that one share a single window.
        invoices.MdiParent = Me
        invoices.Show()
    End Sub
    Private Sub الموظفينوالعمالToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        staff.MdiParent = Me
        staff.Show()

    End Sub

    Private Sub incoCats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incoCats.Click
        ' incoCats opens the spent form, while incoItems below opens incomeItems.
        spent.MdiParent = Me
        spent.Show()
    End Sub

    Private Sub incoItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incoItems.Click
        incomeItems.MdiParent = Me
        incomeItems.Show()
    End Sub

    Private Sub SalarySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalarySetting.Click
        ' emSalIco opens the same prepareSalary instance from the toolbar.
        prepareSalary.MdiParent = Me
        prepareSalary.Show()
    End Sub

    Private Sub JTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JTypes.Click
        JobTypes.MdiParent = Me
        JobTypes.Show()
    End Sub

    Private Sub JRanks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRanks.Click
        JobRanks.MdiParent = Me
        JobRanks.Show()
    End Sub

    Private Sub JAlawat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JAlawat.Click
        JobAlawa.MdiParent = Me
        JobAlawa.Show()
    End Sub

    Private Sub Loans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loans.Click
        ' The Loans entry opens JobDepet.
        JobDepet.MdiParent = Me
        JobDepet.Show()
    End Sub

    Private Sub Emps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emps.Click
        ' staff is shared with any other route that shows its default instance, so employee data
        ' appears in a single window.
        staff.MdiParent = Me
        staff.Show()
    End Sub

    Private Sub InsIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemIco.Click
        ' This toolbar icon reuses the items window that BDEOFF opens.
        items.MdiParent = Me
        items.Show()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emSalIco.Click
        prepareSalary.MdiParent = Me
        prepareSalary.Show()
    End Sub

    Private Sub reposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reposit.Click
        ' repositIcon shows the same repositories instance.
        repositories.MdiParent = Me
        repositories.Show()
    End Sub

    Private Sub clientMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clientMenu.Click
        clients.MdiParent = Me
        clients.Show()
    End Sub

    Private Sub clientComps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clientComps.Click
        clientCompanies.MdiParent = Me
        clientCompanies.Show()
    End Sub

    Private Sub importBill1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importBill1.Click
        ' iBillico opens this same importBill window from the toolbar.
        importBill.MdiParent = Me
        importBill.Show()
    End Sub

    Private Sub ibillBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibillBack.Click
        ' iBBack is a second route to iBillBackfrm.
        iBillBackfrm.MdiParent = Me
        iBillBackfrm.Show()
    End Sub

    Private Sub iBillMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iBillMan.Click
        ' manbillic shows the same ibillManagement instance.
        ibillManagement.MdiParent = Me
        ibillManagement.Show()
    End Sub

    Private Sub tBillMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBillMan.Click
        ' SBMan also opens tbillManagement.
        tbillManagement.MdiParent = Me
        tbillManagement.Show()
    End Sub

    Private Sub tBillico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBillico.Click
        ' SBil shares this tBills window.
        tBills.MdiParent = Me
        tBills.Show()
    End Sub

    Private Sub tBillBackIco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBillBackIco.Click
        ' tbillBack has only this one entry point in this form.
        tbillBack.MdiParent = Me
        tbillBack.Show()
    End Sub

    Private Sub repositIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles repositIcon.Click
        repositories.MdiParent = Me
        repositories.Show()
    End Sub

    Private Sub iBillico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iBillico.Click
        importBill.MdiParent = Me
        importBill.Show()
    End Sub

    Private Sub dailySalesub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dailySalesub.Click
        ' dailySal opens the same dailySales window.
        dailySales.MdiParent = Me
        dailySales.Show()
    End Sub

    Private Sub salesAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesAnalysis.Click
        ' salesAnalysis opens Prices, the same form that Plist opens.
        Prices.MdiParent = Me
        Prices.Show()
    End Sub


    Private Sub unitPar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unitPar.Click
        parUnits.MdiParent = Me
        parUnits.Show()
    End Sub

    Private Sub salesTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesTrans.Click
        ' salesSatus is a second route to salesTransaction.
        salesTransaction.MdiParent = Me
        salesTransaction.Show()
    End Sub

    Private Sub purTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles purTrans.Click
        ' purStatus opens the same purTransaction instance.
        purTransaction.MdiParent = Me
        purTransaction.Show()
    End Sub

    Private Sub spentTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spentTrans.Click
        spentTransaction.MdiParent = Me
        spentTransaction.Show()
    End Sub

    Private Sub cashDesk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashDesk.Click
        ' deskStatus is another entry point for cashDisk.
        cashDisk.MdiParent = Me
        cashDisk.Show()
    End Sub

    Private Sub currList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currList.Click
        currencyList.MdiParent = Me
        currencyList.Show()
    End Sub

    Private Sub curTransf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles curTransf.Click
        ' currCovert opens the same currTransformer window.
        currTransformer.MdiParent = Me
        currTransformer.Show()
    End Sub

    Private Sub cashTra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashTra.Click
        cashTrans.MdiParent = Me
        cashTrans.Show()
    End Sub

    Private Sub إعداداتالنظامToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles إعداداتالنظامToolStripMenuItem.Click
        settings.MdiParent = Me
        settings.Show()
    End Sub

    Private Sub TransPerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransPerm.Click
        ' TransPerm opens the stors form.
        stors.MdiParent = Me
        stors.Show()
    End Sub

    Private Sub currCovert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currCovert.Click
        currTransformer.MdiParent = Me
        currTransformer.Show()
    End Sub

    Private Sub deskStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deskStatus.Click
        cashDisk.MdiParent = Me
        cashDisk.Show()
    End Sub

    Private Sub purStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles purStatus.Click
        purTransaction.MdiParent = Me
        purTransaction.Show()
    End Sub

    Private Sub salesSatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesSatus.Click
        salesTransaction.MdiParent = Me
        salesTransaction.Show()
    End Sub

    Private Sub spentBils_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spentBils.Click
        invoices.MdiParent = Me
        invoices.Show()
    End Sub

    Private Sub Plist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Plist.Click
        Prices.MdiParent = Me
        Prices.Show()
    End Sub

    Private Sub dailySal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dailySal.Click
        dailySales.MdiParent = Me
        dailySales.Show()
    End Sub

    Private Sub SBMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SBMan.Click
        tbillManagement.MdiParent = Me
        tbillManagement.Show()
    End Sub

    Private Sub SBil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SBil.Click
        tBills.MdiParent = Me
        tBills.Show()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manbillic.Click
        ibillManagement.MdiParent = Me
        ibillManagement.Show()
    End Sub

    Private Sub iBBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iBBack.Click
        iBillBackfrm.MdiParent = Me
        iBillBackfrm.Show()
    End Sub

    Private Sub chPwrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPwrd.Click
        ' chPwrd and ChPassword both lead to the single ChangePwd instance.
        ChangePwd.MdiParent = Me
        ChangePwd.Show()
    End Sub

    Private Sub CAicon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAicon.Click

    End Sub

    Private Sub SpClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpClient.Click
        ClientAccounts.MdiParent = Me
        ClientAccounts.Show()
    End Sub

    Private Sub AllCliens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCliens.Click
        AllClients.MdiParent = Me
        AllClients.Show()
    End Sub

    Private Sub spImposter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spImposter.Click
        SPimporter.MdiParent = Me
        SPimporter.Show()
    End Sub

    Private Sub AllImpo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllImpo.Click
        AllImporters.MdiParent = Me
        AllImporters.Show()
    End Sub

    Private Sub insCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insCompanies.Click
        Insurance.MdiParent = Me
        Insurance.Show()
    End Sub

    Private Sub AboutEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutEx.Click
        ' AboutEx opens itemsValidation, not an about window.
        itemsValidation.MdiParent = Me
        itemsValidation.Show()
    End Sub

    Private Sub stockCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockCount.Click
        ' stockCount opens JardVeiwer.
        JardVeiwer.MdiParent = Me
        JardVeiwer.Show()
    End Sub

    Private Sub PurBillRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurBillRep.Click
        ' PRepSource is assigned before Show, so the value is already in place when BillsPars is
        ' shown. If BillsPars is already open, only the shared value changes, and the same window
        ' comes forward.
        PRepSource = "PurBillRep"
        BillsPars.MdiParent = Me
        BillsPars.Show()
    End Sub

    Private Sub sbillRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbillRep.Click
        ' The sales report uses the same BillsPars form and is distinguished only by the
        ' "sbillRep" value.
        PRepSource = "sbillRep"
        BillsPars.MdiParent = Me
        BillsPars.Show()
    End Sub

    Private Sub spentItemMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spentItemMenu.Click
        ' The spent-item report follows the same pattern and passes "spentItemMenu" through
        ' PRepSource.
        PRepSource = "spentItemMenu"
        BillsPars.MdiParent = Me
        BillsPars.Show()
    End Sub

    Private Sub SalezMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalezMenu.Click

    End Sub

    Private Sub zakatIco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zakatIco.Click
        ' zakatIco is the only route to Zakat in this form.
        Zakat.MdiParent = Me
        Zakat.Show()
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' addPC is opened as an MDI child like the others, so it closes with the rest on logout.
        addPC.MdiParent = Me
        addPC.Show()
    End Sub
End Class
