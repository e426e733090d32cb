<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.progs = New System.Windows.Forms.ToolStripMenuItem()
        Me.BDEREG = New System.Windows.Forms.ToolStripMenuItem()
        Me.unitPar = New System.Windows.Forms.ToolStripMenuItem()
        Me.BDEOFF = New System.Windows.Forms.ToolStripMenuItem()
        Me.reposit = New System.Windows.Forms.ToolStripMenuItem()
        Me.insCompanies = New System.Windows.Forms.ToolStripMenuItem()
        Me.إعداداتالنظامToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BDESIG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mainLogOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalezMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.feesCato = New System.Windows.Forms.ToolStripMenuItem()
        Me.theFees = New System.Windows.Forms.ToolStripMenuItem()
        Me.importBill1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.iBillMan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ibillBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.impAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.spImposter = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllImpo = New System.Windows.Forms.ToolStripMenuItem()
        Me.purchzeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.clientComps = New System.Windows.Forms.ToolStripMenuItem()
        Me.clientMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.salesAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBillico = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBillMan = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBillBackIco = New System.Windows.Forms.ToolStripMenuItem()
        Me.dailySalesub = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransPerm = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAicon = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpClient = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllCliens = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.spentMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.incoCats = New System.Windows.Forms.ToolStripMenuItem()
        Me.incoItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.invReg = New System.Windows.Forms.ToolStripMenuItem()
        Me.empSalaries = New System.Windows.Forms.ToolStripMenuItem()
        Me.JTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.JRanks = New System.Windows.Forms.ToolStripMenuItem()
        Me.Emps = New System.Windows.Forms.ToolStripMenuItem()
        Me.JAlawat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Loans = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalarySetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.salaryPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.تفاصيلالمصروفاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.salesTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.purTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.spentTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.cashTra = New System.Windows.Forms.ToolStripMenuItem()
        Me.cashDesk = New System.Windows.Forms.ToolStripMenuItem()
        Me.currList = New System.Windows.Forms.ToolStripMenuItem()
        Me.curTransf = New System.Windows.Forms.ToolStripMenuItem()
        Me.zakatIco = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrNewUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserInfoTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpUserData = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelUserMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrantPrivilege = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginOutData = New System.Windows.Forms.ToolStripMenuItem()
        Me.backupitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsStr = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurBillRep = New System.Windows.Forms.ToolStripMenuItem()
        Me.sbillRep = New System.Windows.Forms.ToolStripMenuItem()
        Me.spentItemMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.stockCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.تفاصيلالمخازنToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.finalMItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutIt = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutme = New System.Windows.Forms.ToolStripMenuItem()
        Me.استعراضالموضوعاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.catat = New System.Windows.Forms.ToolStripButton()
        Me.itemIco = New System.Windows.Forms.ToolStripButton()
        Me.repositIcon = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.iBillico = New System.Windows.Forms.ToolStripButton()
        Me.iBBack = New System.Windows.Forms.ToolStripButton()
        Me.manbillic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SBil = New System.Windows.Forms.ToolStripButton()
        Me.SBMan = New System.Windows.Forms.ToolStripButton()
        Me.dailySal = New System.Windows.Forms.ToolStripButton()
        Me.Plist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.spentBils = New System.Windows.Forms.ToolStripButton()
        Me.emSalIco = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.salesSatus = New System.Windows.Forms.ToolStripButton()
        Me.purStatus = New System.Windows.Forms.ToolStripButton()
        Me.deskStatus = New System.Windows.Forms.ToolStripButton()
        Me.currCovert = New System.Windows.Forms.ToolStripButton()
        Me.FMlist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.chPwrd = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.userName1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LoginTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progs, Me.SalezMenu, Me.purchzeMenu, Me.spentMenu, Me.AccountMenu, Me.SecurMenu, Me.ReportMenu, Me.aboutIt})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1060, 35)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'progs
        '
        Me.progs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BDEREG, Me.unitPar, Me.BDEOFF, Me.reposit, Me.insCompanies, Me.إعداداتالنظامToolStripMenuItem, Me.BDESIG, Me.mainLogOut, Me.MainClose})
        Me.progs.Name = "progs"
        Me.progs.Size = New System.Drawing.Size(92, 31)
        Me.progs.Text = "بيانات أولية"
        '
        'BDEREG
        '
        Me.BDEREG.Enabled = False
        Me.BDEREG.Image = Global.VeldaVik.My.Resources.Resources.cats
        Me.BDEREG.Name = "BDEREG"
        Me.BDEREG.Size = New System.Drawing.Size(201, 26)
        Me.BDEREG.Text = "الفئات"
        '
        'unitPar
        '
        Me.unitPar.Enabled = False
        Me.unitPar.Image = Global.VeldaVik.My.Resources.Resources.images__5_
        Me.unitPar.Name = "unitPar"
        Me.unitPar.Size = New System.Drawing.Size(201, 26)
        Me.unitPar.Text = "وحدات البيع"
        '
        'BDEOFF
        '
        Me.BDEOFF.Enabled = False
        Me.BDEOFF.Image = Global.VeldaVik.My.Resources.Resources.spare
        Me.BDEOFF.Name = "BDEOFF"
        Me.BDEOFF.Size = New System.Drawing.Size(201, 26)
        Me.BDEOFF.Text = "الأصناف"
        '
        'reposit
        '
        Me.reposit.Enabled = False
        Me.reposit.Image = Global.VeldaVik.My.Resources.Resources.reposit
        Me.reposit.Name = "reposit"
        Me.reposit.Size = New System.Drawing.Size(201, 26)
        Me.reposit.Text = "المحازن و المعارض"
        '
        'insCompanies
        '
        Me.insCompanies.Enabled = False
        Me.insCompanies.Image = Global.VeldaVik.My.Resources.Resources.insurance1
        Me.insCompanies.Name = "insCompanies"
        Me.insCompanies.Size = New System.Drawing.Size(201, 26)
        Me.insCompanies.Text = "شركات التأمين"
        Me.insCompanies.Visible = False
        '
        'إعداداتالنظامToolStripMenuItem
        '
        Me.إعداداتالنظامToolStripMenuItem.Image = Global.VeldaVik.My.Resources.Resources.settings
        Me.إعداداتالنظامToolStripMenuItem.Name = "إعداداتالنظامToolStripMenuItem"
        Me.إعداداتالنظامToolStripMenuItem.Size = New System.Drawing.Size(201, 26)
        Me.إعداداتالنظامToolStripMenuItem.Text = "الإعدادات"
        Me.إعداداتالنظامToolStripMenuItem.Visible = False
        '
        'BDESIG
        '
        Me.BDESIG.Image = CType(resources.GetObject("BDESIG.Image"), System.Drawing.Image)
        Me.BDESIG.Name = "BDESIG"
        Me.BDESIG.Size = New System.Drawing.Size(201, 26)
        Me.BDESIG.Text = "التوقيعات"
        Me.BDESIG.Visible = False
        '
        'mainLogOut
        '
        Me.mainLogOut.Image = Global.VeldaVik.My.Resources.Resources.logot
        Me.mainLogOut.Name = "mainLogOut"
        Me.mainLogOut.Size = New System.Drawing.Size(201, 26)
        Me.mainLogOut.Text = "تسجيل الخروج"
        '
        'MainClose
        '
        Me.MainClose.Image = CType(resources.GetObject("MainClose.Image"), System.Drawing.Image)
        Me.MainClose.Name = "MainClose"
        Me.MainClose.Size = New System.Drawing.Size(201, 26)
        Me.MainClose.Text = "إغلاق"
        '
        'SalezMenu
        '
        Me.SalezMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.feesCato, Me.theFees, Me.importBill1, Me.iBillMan, Me.ibillBack, Me.impAccount})
        Me.SalezMenu.Name = "SalezMenu"
        Me.SalezMenu.Size = New System.Drawing.Size(78, 31)
        Me.SalezMenu.Text = "مشتريات"
        '
        'feesCato
        '
        Me.feesCato.Enabled = False
        Me.feesCato.Image = Global.VeldaVik.My.Resources.Resources.company1
        Me.feesCato.Name = "feesCato"
        Me.feesCato.Size = New System.Drawing.Size(222, 26)
        Me.feesCato.Text = "شركات توريد"
        '
        'theFees
        '
        Me.theFees.Enabled = False
        Me.theFees.Image = Global.VeldaVik.My.Resources.Resources.importers
        Me.theFees.Name = "theFees"
        Me.theFees.Size = New System.Drawing.Size(222, 26)
        Me.theFees.Text = "أسماء الموردين"
        '
        'importBill1
        '
        Me.importBill1.Enabled = False
        Me.importBill1.Image = Global.VeldaVik.My.Resources.Resources.bill2
        Me.importBill1.Name = "importBill1"
        Me.importBill1.Size = New System.Drawing.Size(222, 26)
        Me.importBill1.Text = "فاتورة مشتريات"
        '
        'iBillMan
        '
        Me.iBillMan.Enabled = False
        Me.iBillMan.Image = Global.VeldaVik.My.Resources.Resources.billman
        Me.iBillMan.Name = "iBillMan"
        Me.iBillMan.Size = New System.Drawing.Size(222, 26)
        Me.iBillMan.Text = "إدارة فواتير المشتريات"
        '
        'ibillBack
        '
        Me.ibillBack.Enabled = False
        Me.ibillBack.Image = Global.VeldaVik.My.Resources.Resources.mort
        Me.ibillBack.Name = "ibillBack"
        Me.ibillBack.Size = New System.Drawing.Size(222, 26)
        Me.ibillBack.Text = "مرتجع فاتورة مشتريات"
        '
        'impAccount
        '
        Me.impAccount.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.spImposter, Me.AllImpo})
        Me.impAccount.Name = "impAccount"
        Me.impAccount.Size = New System.Drawing.Size(222, 26)
        Me.impAccount.Text = "حسابات الموردين"
        '
        'spImposter
        '
        Me.spImposter.Enabled = False
        Me.spImposter.Name = "spImposter"
        Me.spImposter.Size = New System.Drawing.Size(198, 24)
        Me.spImposter.Text = "حساب مورد معين"
        '
        'AllImpo
        '
        Me.AllImpo.Enabled = False
        Me.AllImpo.Name = "AllImpo"
        Me.AllImpo.Size = New System.Drawing.Size(198, 24)
        Me.AllImpo.Text = "حساب كل الموردين"
        '
        'purchzeMenu
        '
        Me.purchzeMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.clientComps, Me.clientMenu, Me.salesAnalysis, Me.tBillico, Me.tBillMan, Me.tBillBackIco, Me.dailySalesub, Me.TransPerm, Me.CAicon, Me.AboutEx})
        Me.purchzeMenu.Name = "purchzeMenu"
        Me.purchzeMenu.Size = New System.Drawing.Size(67, 31)
        Me.purchzeMenu.Text = "مبيعات"
        '
        'clientComps
        '
        Me.clientComps.Enabled = False
        Me.clientComps.Image = Global.VeldaVik.My.Resources.Resources.company2
        Me.clientComps.Name = "clientComps"
        Me.clientComps.Size = New System.Drawing.Size(230, 26)
        Me.clientComps.Text = "شركات عملاء"
        Me.clientComps.Visible = False
        '
        'clientMenu
        '
        Me.clientMenu.Enabled = False
        Me.clientMenu.Image = Global.VeldaVik.My.Resources.Resources.client
        Me.clientMenu.Name = "clientMenu"
        Me.clientMenu.Size = New System.Drawing.Size(230, 26)
        Me.clientMenu.Text = "قائمة العملاء"
        '
        'salesAnalysis
        '
        Me.salesAnalysis.Enabled = False
        Me.salesAnalysis.Image = Global.VeldaVik.My.Resources.Resources.analysis
        Me.salesAnalysis.Name = "salesAnalysis"
        Me.salesAnalysis.Size = New System.Drawing.Size(230, 26)
        Me.salesAnalysis.Text = "الأسعــــــار"
        '
        'tBillico
        '
        Me.tBillico.Enabled = False
        Me.tBillico.Image = Global.VeldaVik.My.Resources.Resources.bill1
        Me.tBillico.Name = "tBillico"
        Me.tBillico.Size = New System.Drawing.Size(230, 26)
        Me.tBillico.Text = "فوايتر مبيعات"
        '
        'tBillMan
        '
        Me.tBillMan.Enabled = False
        Me.tBillMan.Image = Global.VeldaVik.My.Resources.Resources.billman1
        Me.tBillMan.Name = "tBillMan"
        Me.tBillMan.Size = New System.Drawing.Size(230, 26)
        Me.tBillMan.Text = "إدارة فواتير المبيعات"
        '
        'tBillBackIco
        '
        Me.tBillBackIco.Enabled = False
        Me.tBillBackIco.Image = Global.VeldaVik.My.Resources.Resources.returnn
        Me.tBillBackIco.Name = "tBillBackIco"
        Me.tBillBackIco.Size = New System.Drawing.Size(230, 26)
        Me.tBillBackIco.Text = "مرتجع فواتير مبيعات"
        '
        'dailySalesub
        '
        Me.dailySalesub.Enabled = False
        Me.dailySalesub.Image = Global.VeldaVik.My.Resources.Resources.dailys
        Me.dailySalesub.Name = "dailySalesub"
        Me.dailySalesub.Size = New System.Drawing.Size(230, 26)
        Me.dailySalesub.Text = "المبيعات اليومية"
        '
        'TransPerm
        '
        Me.TransPerm.Enabled = False
        Me.TransPerm.Image = Global.VeldaVik.My.Resources.Resources.transport
        Me.TransPerm.Name = "TransPerm"
        Me.TransPerm.Size = New System.Drawing.Size(230, 26)
        Me.TransPerm.Text = "إذن ترحيل بضاعة"
        '
        'CAicon
        '
        Me.CAicon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpClient, Me.AllCliens})
        Me.CAicon.Image = Global.VeldaVik.My.Resources.Resources.client
        Me.CAicon.Name = "CAicon"
        Me.CAicon.Size = New System.Drawing.Size(230, 26)
        Me.CAicon.Text = "حسابات العملاء"
        '
        'SpClient
        '
        Me.SpClient.Enabled = False
        Me.SpClient.Name = "SpClient"
        Me.SpClient.Size = New System.Drawing.Size(192, 24)
        Me.SpClient.Text = "حساب عميل معين"
        '
        'AllCliens
        '
        Me.AllCliens.Enabled = False
        Me.AllCliens.Name = "AllCliens"
        Me.AllCliens.Size = New System.Drawing.Size(192, 24)
        Me.AllCliens.Text = "حساب كل العملاء"
        '
        'AboutEx
        '
        Me.AboutEx.Enabled = False
        Me.AboutEx.Name = "AboutEx"
        Me.AboutEx.Size = New System.Drawing.Size(230, 26)
        Me.AboutEx.Text = "بضاعة على وشك التلف"
        '
        'spentMenu
        '
        Me.spentMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.incoCats, Me.incoItems, Me.invReg, Me.empSalaries, Me.تفاصيلالمصروفاتToolStripMenuItem})
        Me.spentMenu.Name = "spentMenu"
        Me.spentMenu.Size = New System.Drawing.Size(83, 31)
        Me.spentMenu.Text = "مصروفات"
        '
        'incoCats
        '
        Me.incoCats.Enabled = False
        Me.incoCats.Image = Global.VeldaVik.My.Resources.Resources.scats
        Me.incoCats.Name = "incoCats"
        Me.incoCats.Size = New System.Drawing.Size(204, 26)
        Me.incoCats.Text = "فئات الصرف"
        '
        'incoItems
        '
        Me.incoItems.Enabled = False
        Me.incoItems.Image = Global.VeldaVik.My.Resources.Resources.sitems
        Me.incoItems.Name = "incoItems"
        Me.incoItems.Size = New System.Drawing.Size(204, 26)
        Me.incoItems.Text = "عناصر الصرف"
        '
        'invReg
        '
        Me.invReg.Enabled = False
        Me.invReg.Image = Global.VeldaVik.My.Resources.Resources.bill
        Me.invReg.Name = "invReg"
        Me.invReg.Size = New System.Drawing.Size(204, 26)
        Me.invReg.Text = "تسجيل فواتير"
        '
        'empSalaries
        '
        Me.empSalaries.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JTypes, Me.JRanks, Me.Emps, Me.JAlawat, Me.Loans, Me.SalarySetting, Me.salaryPrint})
        Me.empSalaries.Enabled = False
        Me.empSalaries.Image = Global.VeldaVik.My.Resources.Resources.money
        Me.empSalaries.Name = "empSalaries"
        Me.empSalaries.Size = New System.Drawing.Size(204, 26)
        Me.empSalaries.Text = "مصروفات العاملين"
        '
        'JTypes
        '
        Me.JTypes.Name = "JTypes"
        Me.JTypes.Size = New System.Drawing.Size(220, 24)
        Me.JTypes.Text = "أنواع الوظائف"
        '
        'JRanks
        '
        Me.JRanks.Name = "JRanks"
        Me.JRanks.Size = New System.Drawing.Size(220, 24)
        Me.JRanks.Text = "التدرجات الوظيفية"
        '
        'Emps
        '
        Me.Emps.Name = "Emps"
        Me.Emps.Size = New System.Drawing.Size(220, 24)
        Me.Emps.Text = "الموظفين و العمال"
        '
        'JAlawat
        '
        Me.JAlawat.Name = "JAlawat"
        Me.JAlawat.Size = New System.Drawing.Size(220, 24)
        Me.JAlawat.Text = "البدلات و العلاوات"
        '
        'Loans
        '
        Me.Loans.Name = "Loans"
        Me.Loans.Size = New System.Drawing.Size(220, 24)
        Me.Loans.Text = "السلفيات و الحصومات"
        '
        'SalarySetting
        '
        Me.SalarySetting.Name = "SalarySetting"
        Me.SalarySetting.Size = New System.Drawing.Size(220, 24)
        Me.SalarySetting.Text = "إعداد المرتبات"
        '
        'salaryPrint
        '
        Me.salaryPrint.Name = "salaryPrint"
        Me.salaryPrint.Size = New System.Drawing.Size(220, 24)
        Me.salaryPrint.Text = "طباعة مرتبات العاملين"
        '
        'تفاصيلالمصروفاتToolStripMenuItem
        '
        Me.تفاصيلالمصروفاتToolStripMenuItem.Enabled = False
        Me.تفاصيلالمصروفاتToolStripMenuItem.Name = "تفاصيلالمصروفاتToolStripMenuItem"
        Me.تفاصيلالمصروفاتToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.تفاصيلالمصروفاتToolStripMenuItem.Text = "تفاصيل المصروفات"
        '
        'AccountMenu
        '
        Me.AccountMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.salesTrans, Me.purTrans, Me.spentTrans, Me.cashTra, Me.cashDesk, Me.currList, Me.curTransf, Me.zakatIco})
        Me.AccountMenu.Name = "AccountMenu"
        Me.AccountMenu.Size = New System.Drawing.Size(70, 31)
        Me.AccountMenu.Text = "حسابات"
        '
        'salesTrans
        '
        Me.salesTrans.Enabled = False
        Me.salesTrans.Image = Global.VeldaVik.My.Resources.Resources.sales
        Me.salesTrans.Name = "salesTrans"
        Me.salesTrans.Size = New System.Drawing.Size(199, 26)
        Me.salesTrans.Text = "حركة المبيعات"
        '
        'purTrans
        '
        Me.purTrans.Enabled = False
        Me.purTrans.Image = Global.VeldaVik.My.Resources.Resources.purchase
        Me.purTrans.Name = "purTrans"
        Me.purTrans.Size = New System.Drawing.Size(199, 26)
        Me.purTrans.Text = "حركة المشتروات"
        '
        'spentTrans
        '
        Me.spentTrans.Enabled = False
        Me.spentTrans.Image = Global.VeldaVik.My.Resources.Resources.spent
        Me.spentTrans.Name = "spentTrans"
        Me.spentTrans.Size = New System.Drawing.Size(199, 26)
        Me.spentTrans.Text = "حركة الصرف"
        '
        'cashTra
        '
        Me.cashTra.Enabled = False
        Me.cashTra.Image = Global.VeldaVik.My.Resources.Resources.dolar
        Me.cashTra.Name = "cashTra"
        Me.cashTra.Size = New System.Drawing.Size(199, 26)
        Me.cashTra.Text = "عمليات الخزينة"
        '
        'cashDesk
        '
        Me.cashDesk.Enabled = False
        Me.cashDesk.Image = Global.VeldaVik.My.Resources.Resources.khazina
        Me.cashDesk.Name = "cashDesk"
        Me.cashDesk.Size = New System.Drawing.Size(199, 26)
        Me.cashDesk.Text = "حالة الخزينة"
        '
        'currList
        '
        Me.currList.Enabled = False
        Me.currList.Image = Global.VeldaVik.My.Resources.Resources.dolar
        Me.currList.Name = "currList"
        Me.currList.Size = New System.Drawing.Size(199, 26)
        Me.currList.Text = "أسعار الصرف"
        '
        'curTransf
        '
        Me.curTransf.Enabled = False
        Me.curTransf.Image = Global.VeldaVik.My.Resources.Resources.transf
        Me.curTransf.Name = "curTransf"
        Me.curTransf.Size = New System.Drawing.Size(199, 26)
        Me.curTransf.Text = "محول العملات"
        '
        'zakatIco
        '
        Me.zakatIco.Image = Global.VeldaVik.My.Resources.Resources.zakat
        Me.zakatIco.Name = "zakatIco"
        Me.zakatIco.Size = New System.Drawing.Size(199, 26)
        Me.zakatIco.Text = "حساب زكاة الأموال"
        '
        'SecurMenu
        '
        Me.SecurMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrNewUserMenuItem, Me.UserInfoTool, Me.UpUserData, Me.DelUserMenuItem, Me.ChPassword, Me.GrantPrivilege, Me.LoginOutData, Me.backupitem, Me.SettingsStr, Me.AddToolStripMenuItem})
        Me.SecurMenu.Name = "SecurMenu"
        Me.SecurMenu.Size = New System.Drawing.Size(54, 31)
        Me.SecurMenu.Text = "تأمين"
        '
        'CrNewUserMenuItem
        '
        Me.CrNewUserMenuItem.Enabled = False
        Me.CrNewUserMenuItem.Image = CType(resources.GetObject("CrNewUserMenuItem.Image"), System.Drawing.Image)
        Me.CrNewUserMenuItem.Name = "CrNewUserMenuItem"
        Me.CrNewUserMenuItem.Size = New System.Drawing.Size(270, 26)
        Me.CrNewUserMenuItem.Text = "انشاء مستخدم جديد"
        '
        'UserInfoTool
        '
        Me.UserInfoTool.Enabled = False
        Me.UserInfoTool.Image = CType(resources.GetObject("UserInfoTool.Image"), System.Drawing.Image)
        Me.UserInfoTool.Name = "UserInfoTool"
        Me.UserInfoTool.Size = New System.Drawing.Size(270, 26)
        Me.UserInfoTool.Text = "معلومات المستخدمين"
        '
        'UpUserData
        '
        Me.UpUserData.Enabled = False
        Me.UpUserData.Image = CType(resources.GetObject("UpUserData.Image"), System.Drawing.Image)
        Me.UpUserData.Name = "UpUserData"
        Me.UpUserData.Size = New System.Drawing.Size(270, 26)
        Me.UpUserData.Text = "تعديل بيانات المستخدمين"
        '
        'DelUserMenuItem
        '
        Me.DelUserMenuItem.Enabled = False
        Me.DelUserMenuItem.Image = CType(resources.GetObject("DelUserMenuItem.Image"), System.Drawing.Image)
        Me.DelUserMenuItem.Name = "DelUserMenuItem"
        Me.DelUserMenuItem.Size = New System.Drawing.Size(270, 26)
        Me.DelUserMenuItem.Text = "حذف مستخدم"
        '
        'ChPassword
        '
        Me.ChPassword.Enabled = False
        Me.ChPassword.Image = CType(resources.GetObject("ChPassword.Image"), System.Drawing.Image)
        Me.ChPassword.Name = "ChPassword"
        Me.ChPassword.Size = New System.Drawing.Size(270, 26)
        Me.ChPassword.Text = "تغيير كلمة المرور"
        '
        'GrantPrivilege
        '
        Me.GrantPrivilege.Enabled = False
        Me.GrantPrivilege.Image = CType(resources.GetObject("GrantPrivilege.Image"), System.Drawing.Image)
        Me.GrantPrivilege.Name = "GrantPrivilege"
        Me.GrantPrivilege.Size = New System.Drawing.Size(270, 26)
        Me.GrantPrivilege.Text = "منح الصلاحيات"
        '
        'LoginOutData
        '
        Me.LoginOutData.Enabled = False
        Me.LoginOutData.Image = CType(resources.GetObject("LoginOutData.Image"), System.Drawing.Image)
        Me.LoginOutData.Name = "LoginOutData"
        Me.LoginOutData.Size = New System.Drawing.Size(270, 26)
        Me.LoginOutData.Text = "عرض سجلات الدخول و الخروج"
        '
        'backupitem
        '
        Me.backupitem.Enabled = False
        Me.backupitem.Image = CType(resources.GetObject("backupitem.Image"), System.Drawing.Image)
        Me.backupitem.Name = "backupitem"
        Me.backupitem.Size = New System.Drawing.Size(270, 26)
        Me.backupitem.Text = "النسخ الاحتياطي"
        '
        'SettingsStr
        '
        Me.SettingsStr.Name = "SettingsStr"
        Me.SettingsStr.Size = New System.Drawing.Size(270, 26)
        Me.SettingsStr.Text = "الاعدادات"
        Me.SettingsStr.Visible = False
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(270, 26)
        Me.AddToolStripMenuItem.Text = "Add"
        Me.AddToolStripMenuItem.Visible = False
        '
        'ReportMenu
        '
        Me.ReportMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurBillRep, Me.sbillRep, Me.spentItemMenu, Me.ActStats, Me.finalMItem})
        Me.ReportMenu.Name = "ReportMenu"
        Me.ReportMenu.Size = New System.Drawing.Size(65, 31)
        Me.ReportMenu.Text = "التقارير"
        '
        'PurBillRep
        '
        Me.PurBillRep.Enabled = False
        Me.PurBillRep.Image = Global.VeldaVik.My.Resources.Resources.bill2
        Me.PurBillRep.Name = "PurBillRep"
        Me.PurBillRep.Size = New System.Drawing.Size(223, 26)
        Me.PurBillRep.Text = "تقرير فواتير المشتريات"
        '
        'sbillRep
        '
        Me.sbillRep.Enabled = False
        Me.sbillRep.Image = Global.VeldaVik.My.Resources.Resources.bill1
        Me.sbillRep.Name = "sbillRep"
        Me.sbillRep.Size = New System.Drawing.Size(223, 26)
        Me.sbillRep.Text = "تقرير فواتير المبيعات"
        '
        'spentItemMenu
        '
        Me.spentItemMenu.Enabled = False
        Me.spentItemMenu.Image = Global.VeldaVik.My.Resources.Resources.khazina
        Me.spentItemMenu.Name = "spentItemMenu"
        Me.spentItemMenu.Size = New System.Drawing.Size(223, 26)
        Me.spentItemMenu.Text = "تقريرالمصروفات"
        '
        'ActStats
        '
        Me.ActStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stockCount, Me.تفاصيلالمخازنToolStripMenuItem})
        Me.ActStats.Image = Global.VeldaVik.My.Resources.Resources.reposit
        Me.ActStats.Name = "ActStats"
        Me.ActStats.Size = New System.Drawing.Size(223, 26)
        Me.ActStats.Text = "تقارير المخازن"
        '
        'stockCount
        '
        Me.stockCount.Name = "stockCount"
        Me.stockCount.Size = New System.Drawing.Size(176, 24)
        Me.stockCount.Text = "جرد كل المخازن"
        '
        'تفاصيلالمخازنToolStripMenuItem
        '
        Me.تفاصيلالمخازنToolStripMenuItem.Name = "تفاصيلالمخازنToolStripMenuItem"
        Me.تفاصيلالمخازنToolStripMenuItem.Size = New System.Drawing.Size(176, 24)
        Me.تفاصيلالمخازنToolStripMenuItem.Text = "تفاصيل المخازن"
        Me.تفاصيلالمخازنToolStripMenuItem.Visible = False
        '
        'finalMItem
        '
        Me.finalMItem.Image = Global.VeldaVik.My.Resources.Resources.returnn
        Me.finalMItem.Name = "finalMItem"
        Me.finalMItem.Size = New System.Drawing.Size(223, 26)
        Me.finalMItem.Text = "الحساب الختامي"
        Me.finalMItem.Visible = False
        '
        'aboutIt
        '
        Me.aboutIt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aboutme, Me.استعراضالموضوعاتToolStripMenuItem})
        Me.aboutIt.Name = "aboutIt"
        Me.aboutIt.Size = New System.Drawing.Size(132, 31)
        Me.aboutIt.Text = "المساعدة و الدعم"
        '
        'aboutme
        '
        Me.aboutme.Image = CType(resources.GetObject("aboutme.Image"), System.Drawing.Image)
        Me.aboutme.Name = "aboutme"
        Me.aboutme.Size = New System.Drawing.Size(222, 26)
        Me.aboutme.Text = "حول البرنامج"
        '
        'استعراضالموضوعاتToolStripMenuItem
        '
        Me.استعراضالموضوعاتToolStripMenuItem.Name = "استعراضالموضوعاتToolStripMenuItem"
        Me.استعراضالموضوعاتToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.استعراضالموضوعاتToolStripMenuItem.Text = "استعراض الموضوعات"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.catat, Me.itemIco, Me.repositIcon, Me.ToolStripSeparator3, Me.iBillico, Me.iBBack, Me.manbillic, Me.ToolStripSeparator2, Me.SBil, Me.SBMan, Me.dailySal, Me.Plist, Me.ToolStripSeparator4, Me.spentBils, Me.emSalIco, Me.ToolStripSeparator1, Me.salesSatus, Me.purStatus, Me.deskStatus, Me.currCovert, Me.FMlist, Me.ToolStripSeparator6, Me.chPwrd})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 35)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1060, 40)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'catat
        '
        Me.catat.AutoSize = False
        Me.catat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.catat.Enabled = False
        Me.catat.Image = Global.VeldaVik.My.Resources.Resources.cats
        Me.catat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.catat.Name = "catat"
        Me.catat.RightToLeftAutoMirrorImage = True
        Me.catat.Size = New System.Drawing.Size(35, 35)
        Me.catat.Text = "الفئات"
        Me.catat.ToolTipText = "الفئات"
        '
        'itemIco
        '
        Me.itemIco.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.itemIco.Enabled = False
        Me.itemIco.Image = Global.VeldaVik.My.Resources.Resources.spare
        Me.itemIco.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.itemIco.Name = "itemIco"
        Me.itemIco.Size = New System.Drawing.Size(29, 37)
        Me.itemIco.Text = "الأصناف"
        Me.itemIco.ToolTipText = "الأصناف"
        '
        'repositIcon
        '
        Me.repositIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.repositIcon.Enabled = False
        Me.repositIcon.Image = Global.VeldaVik.My.Resources.Resources.reposit
        Me.repositIcon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.repositIcon.Name = "repositIcon"
        Me.repositIcon.Size = New System.Drawing.Size(29, 37)
        Me.repositIcon.Text = "المخازن و المعارض"
        Me.repositIcon.ToolTipText = "المخازن و المعارض"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'iBillico
        '
        Me.iBillico.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.iBillico.Enabled = False
        Me.iBillico.Image = Global.VeldaVik.My.Resources.Resources.bill2
        Me.iBillico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.iBillico.Name = "iBillico"
        Me.iBillico.Size = New System.Drawing.Size(29, 37)
        Me.iBillico.Text = "فاتورة مشتريات"
        '
        'iBBack
        '
        Me.iBBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.iBBack.Enabled = False
        Me.iBBack.Image = Global.VeldaVik.My.Resources.Resources.mort
        Me.iBBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.iBBack.Name = "iBBack"
        Me.iBBack.Size = New System.Drawing.Size(29, 37)
        Me.iBBack.Text = "مرتجع المشتريات"
        '
        'manbillic
        '
        Me.manbillic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.manbillic.Enabled = False
        Me.manbillic.Image = Global.VeldaVik.My.Resources.Resources.billman
        Me.manbillic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.manbillic.Name = "manbillic"
        Me.manbillic.Size = New System.Drawing.Size(29, 37)
        Me.manbillic.Text = "إدارة فواتير المشتريات"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'SBil
        '
        Me.SBil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SBil.Enabled = False
        Me.SBil.Image = Global.VeldaVik.My.Resources.Resources.bill1
        Me.SBil.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SBil.Name = "SBil"
        Me.SBil.Size = New System.Drawing.Size(29, 37)
        Me.SBil.Text = "فواتير المبيعات"
        '
        'SBMan
        '
        Me.SBMan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SBMan.Enabled = False
        Me.SBMan.Image = Global.VeldaVik.My.Resources.Resources.billman1
        Me.SBMan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SBMan.Name = "SBMan"
        Me.SBMan.Size = New System.Drawing.Size(29, 37)
        Me.SBMan.Text = "إدارة فواتير المبيعات"
        '
        'dailySal
        '
        Me.dailySal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.dailySal.Enabled = False
        Me.dailySal.Image = Global.VeldaVik.My.Resources.Resources.dailys
        Me.dailySal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dailySal.Name = "dailySal"
        Me.dailySal.Size = New System.Drawing.Size(29, 37)
        Me.dailySal.Text = "المبيعات اليومية"
        '
        'Plist
        '
        Me.Plist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Plist.Enabled = False
        Me.Plist.Image = Global.VeldaVik.My.Resources.Resources.analysis
        Me.Plist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Plist.Name = "Plist"
        Me.Plist.Size = New System.Drawing.Size(29, 37)
        Me.Plist.Text = "الأسعار"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 40)
        '
        'spentBils
        '
        Me.spentBils.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.spentBils.Enabled = False
        Me.spentBils.Image = Global.VeldaVik.My.Resources.Resources.bill3
        Me.spentBils.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.spentBils.Name = "spentBils"
        Me.spentBils.Size = New System.Drawing.Size(29, 37)
        Me.spentBils.Text = "تسجيل فواتير الصرف"
        '
        'emSalIco
        '
        Me.emSalIco.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.emSalIco.Enabled = False
        Me.emSalIco.Image = Global.VeldaVik.My.Resources.Resources.company
        Me.emSalIco.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.emSalIco.Name = "emSalIco"
        Me.emSalIco.Size = New System.Drawing.Size(29, 37)
        Me.emSalIco.Text = "مرتبات العاملين"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'salesSatus
        '
        Me.salesSatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.salesSatus.Enabled = False
        Me.salesSatus.Image = Global.VeldaVik.My.Resources.Resources.sales
        Me.salesSatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.salesSatus.Name = "salesSatus"
        Me.salesSatus.Size = New System.Drawing.Size(29, 37)
        Me.salesSatus.Text = "حركة المبيعات"
        '
        'purStatus
        '
        Me.purStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.purStatus.Enabled = False
        Me.purStatus.Image = Global.VeldaVik.My.Resources.Resources.purchase
        Me.purStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.purStatus.Name = "purStatus"
        Me.purStatus.Size = New System.Drawing.Size(29, 37)
        Me.purStatus.Text = "حركة المشتريات"
        '
        'deskStatus
        '
        Me.deskStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.deskStatus.Enabled = False
        Me.deskStatus.Image = Global.VeldaVik.My.Resources.Resources.khazina
        Me.deskStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.deskStatus.Name = "deskStatus"
        Me.deskStatus.Size = New System.Drawing.Size(29, 37)
        Me.deskStatus.Text = "حالة الخزينة"
        '
        'currCovert
        '
        Me.currCovert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.currCovert.Enabled = False
        Me.currCovert.Image = Global.VeldaVik.My.Resources.Resources.transf
        Me.currCovert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.currCovert.Name = "currCovert"
        Me.currCovert.Size = New System.Drawing.Size(29, 37)
        Me.currCovert.Text = "محول العملات"
        '
        'FMlist
        '
        Me.FMlist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FMlist.Enabled = False
        Me.FMlist.Image = Global.VeldaVik.My.Resources.Resources.dolar
        Me.FMlist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FMlist.Name = "FMlist"
        Me.FMlist.Size = New System.Drawing.Size(29, 37)
        Me.FMlist.Text = "اسعار الصرف"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'chPwrd
        '
        Me.chPwrd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.chPwrd.Enabled = False
        Me.chPwrd.Image = Global.VeldaVik.My.Resources.Resources._68
        Me.chPwrd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.chPwrd.Name = "chPwrd"
        Me.chPwrd.Size = New System.Drawing.Size(29, 37)
        Me.chPwrd.Text = "تغيير كلمة المرور"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'userName1
        '
        Me.userName1.Name = "userName1"
        Me.userName1.Size = New System.Drawing.Size(61, 17)
        Me.userName1.Text = "userName"
        '
        'LoginTime
        '
        Me.LoginTime.Name = "LoginTime"
        Me.LoginTime.Size = New System.Drawing.Size(63, 17)
        Me.LoginTime.Text = "LoginTime"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.userName1, Me.LoginTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 503)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1060, 22)
        Me.StatusStrip.TabIndex = 14
        Me.StatusStrip.Text = "StatusStrip"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1060, 525)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "main"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "متجر النخيل لقطع الغيار"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents progs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDESIG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mainLogOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents purTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecurMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrNewUserMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserInfoTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpUserData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelUserMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrantPrivilege As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginOutData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents backupitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutIt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents استعراضالموضوعاتToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDEREG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDEOFF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents catat As System.Windows.Forms.ToolStripButton
    Friend WithEvents repositIcon As System.Windows.Forms.ToolStripButton
    Friend WithEvents currCovert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents spentBils As System.Windows.Forms.ToolStripButton
    Friend WithEvents emSalIco As System.Windows.Forms.ToolStripButton
    Friend WithEvents FMlist As System.Windows.Forms.ToolStripButton
    Friend WithEvents iBBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents reposit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cashDesk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents userName1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LoginTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents salesTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsStr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalezMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents feesCato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents theFees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spentMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents empSalaries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents incoCats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents incoItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spentTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents invReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents importBill1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalarySetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salaryPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ibillBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JRanks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JAlawat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Loans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Emps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chPwrd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itemIco As System.Windows.Forms.ToolStripButton
    Friend WithEvents purchzeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clientComps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clientMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tBillico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tBillBackIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dailySalesub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents salesAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iBillMan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tBillMan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents إعداداتالنظامToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents currList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents curTransf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents iBillico As System.Windows.Forms.ToolStripButton
    Friend WithEvents manbillic As System.Windows.Forms.ToolStripButton
    Friend WithEvents SBil As System.Windows.Forms.ToolStripButton
    Friend WithEvents SBMan As System.Windows.Forms.ToolStripButton
    Friend WithEvents dailySal As System.Windows.Forms.ToolStripButton
    Friend WithEvents Plist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents salesSatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents purStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents deskStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents unitPar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cashTra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransPerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CAicon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spentItemMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllCliens As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents impAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تفاصيلالمصروفاتToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurBillRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbillRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stockCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تفاصيلالمخازنToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spImposter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllImpo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents insCompanies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents finalMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents zakatIco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
