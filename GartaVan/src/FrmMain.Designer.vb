Partial Class FrmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.QuickViewConnection = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.skinRibbonGalleryBarItem = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.barSubItemNavigation = New DevExpress.XtraBars.BarSubItem()
        Me.employeesBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.customersBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BBIDashOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BBIDashClosed = New DevExpress.XtraBars.BarButtonItem()
        Me.BBIDashFlag = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecallInv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchInvOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBOL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecallBOL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewBOL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecallSR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMonOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCheckGC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCAllTrans = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCAct = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCReload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCRedeem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCDeact = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCBT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCCT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchGL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBrowseGL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBankTrans = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchBankTrans = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemChkRun = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemChkReg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBankRec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupPur = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupPay = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemARList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCustCr = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCustAccHist = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupHist = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPRemind = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecallState = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGLCA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIntGL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFiscal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStateRun = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewState = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRemittance = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCust = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchCust = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewCust = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUpCust = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRentList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUpCustProfile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCustFin = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCustTax = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemService = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchSrv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUnassignedTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpenTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemClosedTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCancelTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNoChargeTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSettledTickets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAddSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBrowseSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTraceSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCPQ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBrowseCPQ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpenTCLogs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemClosedTCLogs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPaySheets = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchTCLogs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemManageDept = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTCWage = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAddSup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchSup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewAllSup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBackup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewSR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecallOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemChngPass = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStations = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMngSR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDefaults = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCfgTchMnu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCfgMscMnu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCfgEml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemReg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCfgSec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem114 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEventLog = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStkTransfer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStkLevels = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemReorder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriceLookup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriceWiz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriceDisc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInvBarcode = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrePrice = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBINLbl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchPO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPOList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpenPO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemViewSalesOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRMA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchRMA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBrowseRMA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInvDG = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLayList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSrchLay = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem136 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemChangeSKU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInvMods = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInvComm = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAddEmp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPRRun = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGCVerify = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemArena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVehicle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUOM = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSysTax = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRecentGL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSerIncoming = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEmpPayCfg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.RegMessage = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItemViewOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFTP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemYEC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPOSSta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupPur2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupPay2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSupHist2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonWebSt = New DevExpress.XtraBars.BarButtonItem()
        Me.BBIDashCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSerOutgoing = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnalytics = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAudio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEvent = New DevExpress.XtraBars.BarButtonItem()
        Me.rpFile = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup51 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpDash = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupDashPOS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupDashInv = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpMonitoring = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupKitOrd = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.dockManager = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dockPanel_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.accordionControl = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.mainAccordionGroup = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.analyticsAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.dashboardAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.SchedulerAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.pointofsaleAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.giftcardsAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.inventoryAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.customersAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.accountingAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.employeesAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.timeclockAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.serviceAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.suppliersAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.connectAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.ArenaAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.ExitAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.ShowAccordionControlElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.tabbedView = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.documentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemSC = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemMD = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroupLockDB = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemLockDB = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup50 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItemSettings = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockPanel.SuspendLayout()
        Me.dockPanel_Container.SuspendLayout()
        CType(Me.accordionControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabbedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.documentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl
        '
        Me.ribbonControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ribbonControl.ExpandCollapseItem.Id = 0
        Me.ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl.ExpandCollapseItem, Me.ribbonControl.SearchEditItem, Me.QuickViewConnection, Me.BarButtonItem24, Me.skinRibbonGalleryBarItem, Me.barSubItemNavigation, Me.employeesBarButtonItem, Me.customersBarButtonItem, Me.BBIDashOpen, Me.BBIDashClosed, Me.BBIDashFlag, Me.BarButtonItemRecallInv, Me.BarButtonItemSrchInvOrd, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItemBOL, Me.BarButtonItemRecallBOL, Me.BarButtonItemViewBOL, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItemRecallSR, Me.BarButtonItemMonOrd, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItemCheckGC, Me.BarButtonItemGCAllTrans, Me.BarButtonItemGCAct, Me.BarButtonItemGCReload, Me.BarButtonItemGCRedeem, Me.BarButtonItemGCDeact, Me.BarButtonItemGCBT, Me.BarButtonItemGCCT, Me.BarButtonItemGL, Me.BarButtonItemSrchGL, Me.BarButtonItemBrowseGL, Me.BarButtonItemBankTrans, Me.BarButtonItemSrchBankTrans, Me.BarButtonItemChkRun, Me.BarButtonItemChkReg, Me.BarButtonItemBankRec, Me.BarButtonItemSupPur, Me.BarButtonItemSupPay, Me.BarButtonItemARList, Me.BarButtonItemCustCr, Me.BarButtonItemCustAccHist, Me.BarButtonItemAPList, Me.BarButtonItemGRN, Me.BarButtonItemSupHist, Me.BarButtonItemAPRemind, Me.BarButtonItemRecallState, Me.BarButtonItemGLCA, Me.BarButtonItemIntGL, Me.BarButtonItemFiscal, Me.BarButtonItemStateRun, Me.BarButtonItemViewState, Me.BarButtonItemRemittance, Me.BarButtonItemCust, Me.BarButtonItemSrchCust, Me.BarButtonItemViewCust, Me.BarButtonItemUpCust, Me.BarButtonItemRentList, Me.BarButtonItemUpCustProfile, Me.BarButtonItemCustFin, Me.BarButtonItemCustTax, Me.BarButtonItemService, Me.BarButtonItemSrchSrv, Me.BarButtonItemUnassignedTickets, Me.BarButtonItemOpenTickets, Me.BarButtonItemClosedTickets, Me.BarButtonItemCancelTickets, Me.BarButtonItemNoChargeTickets, Me.BarButtonItemSettledTickets, Me.BarButtonItemAddSKU, Me.BarButtonItemSrchSKU, Me.BarButtonItemBrowseSKU, Me.BarButtonItemViewSKU, Me.BarButtonItemTraceSKU, Me.BarButtonItemCPQ, Me.BarButtonItemBrowseCPQ, Me.BarButtonItemTC, Me.BarButtonItemOpenTCLogs, Me.BarButtonItemClosedTCLogs, Me.BarButtonItemPaySheets, Me.BarButtonItemSrchTCLogs, Me.BarButtonItemManageDept, Me.BarButtonItemTCWage, Me.BarButtonItemAddSup, Me.BarButtonItemSrchSup, Me.BarButtonItemSupList, Me.BarButtonItemViewAllSup, Me.BarButtonItemBackup, Me.BarButtonItemDC, Me.BarButtonItemViewSR, Me.BarButtonItemRecallOrd, Me.BarButtonItemSupport, Me.BarButtonItemExit, Me.BarButtonItemChngPass, Me.BarButtonItemStations, Me.BarButtonItemMngSR, Me.BarButtonItemDefaults, Me.BarButtonItemCfgTchMnu, Me.BarButtonItemCfgMscMnu, Me.BarButtonItemCfgEml, Me.BarButtonItemReg, Me.BarButtonItemCfgSec, Me.BarButtonItem114, Me.BarButtonItemEventLog, Me.BarButtonItemStkTransfer, Me.BarButtonItemStkLevels, Me.BarButtonItemReorder, Me.BarButtonItemPriceLookup, Me.BarButtonItemPriceWiz, Me.BarButtonItemPriceDisc, Me.BarButtonItemInvBarcode, Me.BarButtonItemPrePrice, Me.BarButtonItemBINLbl, Me.BarButtonItemPO, Me.BarButtonItemSrchPO, Me.BarButtonItemPOList, Me.BarButtonItemOpenPO, Me.BarButtonItemViewSalesOrd, Me.BarButtonItemRMA, Me.BarButtonItemSrchRMA, Me.BarButtonItemBrowseRMA, Me.BarButtonItemInvDG, Me.BarButtonItemLayList, Me.BarButtonItemSrchLay, Me.BarButtonItem136, Me.BarButtonItemChangeSKU, Me.BarButtonItemInvMods, Me.BarButtonItemInvComm, Me.BarButtonItemAddEmp, Me.BarButtonItemPRRun, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItemGCOpen, Me.BarButtonItemGCVerify, Me.BarButtonItemDDL, Me.BarButtonItemArena, Me.BarButtonItemTS, Me.BarButtonItemVehicle, Me.BarButtonItemRes, Me.BarButtonItemUOM, Me.BarButtonItemSysTax, Me.BarButtonItemRecentGL, Me.BarButtonItemUF, Me.BarButtonItemSerIncoming, Me.BarButtonItemEmpPayCfg, Me.BarHeaderItem1, Me.RegMessage, Me.BarButtonItemViewOrd, Me.BarButtonItemFTP, Me.BarButtonItemYEC, Me.BarButtonItemEmail, Me.BarButtonItem4, Me.BarButtonItemPOSSta, Me.BarButtonItemSupPur2, Me.BarButtonItemSupPay2, Me.BarButtonItemSupHist2, Me.BarButtonWebSt, Me.BBIDashCancel, Me.BarButtonItemSerOutgoing, Me.BarButtonItemGrid, Me.BarButtonItemAnalytics, Me.BarButtonItem3, Me.BarButtonItemEml, Me.BarButtonItemAudio, Me.BarButtonItemEvent, Me.BarButtonItemSettings})
        Me.ribbonControl.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ribbonControl.MaxItemId = 252
        Me.ribbonControl.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.ribbonControl.Name = "ribbonControl"
        Me.ribbonControl.OptionsTouch.ShowTouchUISelectorInQAT = True
        Me.ribbonControl.OptionsTouch.ShowTouchUISelectorVisibilityItemInQATMenu = True
        Me.ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpFile, Me.rpDash, Me.rpMonitoring})
        Me.ribbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.ribbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonControl.Size = New System.Drawing.Size(1488, 146)
        Me.ribbonControl.StatusBar = Me.ribbonStatusBar
        Me.ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'QuickViewConnection
        '
        Me.QuickViewConnection.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.QuickViewConnection.Caption = "View Data Connection"
        Me.QuickViewConnection.Id = 81
        Me.QuickViewConnection.ImageOptions.Image = CType(resources.GetObject("QuickViewConnection.ImageOptions.Image"), System.Drawing.Image)
        Me.QuickViewConnection.Name = "QuickViewConnection"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarButtonItem24.Caption = "BarButtonItem24"
        Me.BarButtonItem24.Id = 82
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'skinRibbonGalleryBarItem
        '
        Me.skinRibbonGalleryBarItem.Id = 14
        Me.skinRibbonGalleryBarItem.Name = "skinRibbonGalleryBarItem"
        '
        'barSubItemNavigation
        '
        Me.barSubItemNavigation.Caption = "Navigation"
        Me.barSubItemNavigation.Id = 15
        Me.barSubItemNavigation.ImageOptions.ImageUri.Uri = "NavigationBar"
        Me.barSubItemNavigation.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.employeesBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.customersBarButtonItem)})
        Me.barSubItemNavigation.Name = "barSubItemNavigation"
        '
        'employeesBarButtonItem
        '
        Me.employeesBarButtonItem.Caption = "Employees"
        Me.employeesBarButtonItem.Id = 46
        Me.employeesBarButtonItem.Name = "employeesBarButtonItem"
        '
        'customersBarButtonItem
        '
        Me.customersBarButtonItem.Caption = "Cutomers"
        Me.customersBarButtonItem.Id = 47
        Me.customersBarButtonItem.Name = "customersBarButtonItem"
        '
        'BBIDashOpen
        '
        Me.BBIDashOpen.Caption = "Open Orders"
        Me.BBIDashOpen.Id = 50
        Me.BBIDashOpen.ImageOptions.LargeImage = CType(resources.GetObject("BBIDashOpen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BBIDashOpen.Name = "BBIDashOpen"
        Me.BBIDashOpen.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BBIDashClosed
        '
        Me.BBIDashClosed.Caption = "Closed Orders"
        Me.BBIDashClosed.Id = 51
        Me.BBIDashClosed.ImageOptions.Image = CType(resources.GetObject("BBIDashClosed.ImageOptions.Image"), System.Drawing.Image)
        Me.BBIDashClosed.ImageOptions.LargeImage = CType(resources.GetObject("BBIDashClosed.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BBIDashClosed.Name = "BBIDashClosed"
        Me.BBIDashClosed.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BBIDashFlag
        '
        Me.BBIDashFlag.Caption = "Flagged orders"
        Me.BBIDashFlag.Id = 52
        Me.BBIDashFlag.ImageOptions.LargeImage = CType(resources.GetObject("BBIDashFlag.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BBIDashFlag.Name = "BBIDashFlag"
        Me.BBIDashFlag.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemRecallInv
        '
        Me.BarButtonItemRecallInv.Caption = "Recall Invoice"
        Me.BarButtonItemRecallInv.Id = 60
        Me.BarButtonItemRecallInv.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecallInv.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecallInv.Name = "BarButtonItemRecallInv"
        Me.BarButtonItemRecallInv.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemSrchInvOrd
        '
        Me.BarButtonItemSrchInvOrd.Caption = "Search Invoices"
        Me.BarButtonItemSrchInvOrd.Id = 61
        Me.BarButtonItemSrchInvOrd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchInvOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchInvOrd.Name = "BarButtonItemSrchInvOrd"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 65
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 66
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "BarButtonItem9"
        Me.BarButtonItem9.Id = 67
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 68
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItemBOL
        '
        Me.BarButtonItemBOL.Caption = "Prepare BOL"
        Me.BarButtonItemBOL.Id = 69
        Me.BarButtonItemBOL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBOL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBOL.Name = "BarButtonItemBOL"
        '
        'BarButtonItemRecallBOL
        '
        Me.BarButtonItemRecallBOL.Caption = "Recall BOL"
        Me.BarButtonItemRecallBOL.Id = 70
        Me.BarButtonItemRecallBOL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecallBOL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecallBOL.Name = "BarButtonItemRecallBOL"
        '
        'BarButtonItemViewBOL
        '
        Me.BarButtonItemViewBOL.Caption = "View BOL Listing"
        Me.BarButtonItemViewBOL.Id = 71
        Me.BarButtonItemViewBOL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewBOL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewBOL.Name = "BarButtonItemViewBOL"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "BarButtonItem15"
        Me.BarButtonItem15.Id = 73
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "BarButtonItem16"
        Me.BarButtonItem16.Id = 74
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItemRecallSR
        '
        Me.BarButtonItemRecallSR.Caption = "Recall SRead"
        Me.BarButtonItemRecallSR.Id = 75
        Me.BarButtonItemRecallSR.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecallSR.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecallSR.Name = "BarButtonItemRecallSR"
        Me.BarButtonItemRecallSR.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemMonOrd
        '
        Me.BarButtonItemMonOrd.Caption = "Monitor Deliveries"
        Me.BarButtonItemMonOrd.Id = 78
        Me.BarButtonItemMonOrd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMonOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMonOrd.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMonOrd.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMonOrd.Name = "BarButtonItemMonOrd"
        Me.BarButtonItemMonOrd.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "BarButtonItem21"
        Me.BarButtonItem21.Id = 79
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "View Data Connection"
        Me.BarButtonItem22.Id = 80
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItemCheckGC
        '
        Me.BarButtonItemCheckGC.Caption = "Check Card"
        Me.BarButtonItemCheckGC.Id = 83
        Me.BarButtonItemCheckGC.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCheckGC.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCheckGC.Name = "BarButtonItemCheckGC"
        '
        'BarButtonItemGCAllTrans
        '
        Me.BarButtonItemGCAllTrans.Caption = "All Transactions"
        Me.BarButtonItemGCAllTrans.Id = 84
        Me.BarButtonItemGCAllTrans.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCAllTrans.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCAllTrans.Name = "BarButtonItemGCAllTrans"
        '
        'BarButtonItemGCAct
        '
        Me.BarButtonItemGCAct.Caption = "Activations"
        Me.BarButtonItemGCAct.Id = 85
        Me.BarButtonItemGCAct.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCAct.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCAct.Name = "BarButtonItemGCAct"
        '
        'BarButtonItemGCReload
        '
        Me.BarButtonItemGCReload.Caption = "Reloads"
        Me.BarButtonItemGCReload.Id = 86
        Me.BarButtonItemGCReload.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCReload.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCReload.Name = "BarButtonItemGCReload"
        '
        'BarButtonItemGCRedeem
        '
        Me.BarButtonItemGCRedeem.Caption = "Redemptions"
        Me.BarButtonItemGCRedeem.Id = 87
        Me.BarButtonItemGCRedeem.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCRedeem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCRedeem.Name = "BarButtonItemGCRedeem"
        '
        'BarButtonItemGCDeact
        '
        Me.BarButtonItemGCDeact.Caption = "Deactivations"
        Me.BarButtonItemGCDeact.Id = 88
        Me.BarButtonItemGCDeact.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCDeact.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCDeact.Name = "BarButtonItemGCDeact"
        '
        'BarButtonItemGCBT
        '
        Me.BarButtonItemGCBT.Caption = "Balance Transfer"
        Me.BarButtonItemGCBT.Id = 89
        Me.BarButtonItemGCBT.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCBT.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCBT.Name = "BarButtonItemGCBT"
        '
        'BarButtonItemGCCT
        '
        Me.BarButtonItemGCCT.Caption = "Card Transfer"
        Me.BarButtonItemGCCT.Id = 90
        Me.BarButtonItemGCCT.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCCT.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCCT.Name = "BarButtonItemGCCT"
        '
        'BarButtonItemGL
        '
        Me.BarButtonItemGL.Caption = "General Ledger"
        Me.BarButtonItemGL.Id = 91
        Me.BarButtonItemGL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemGL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGL.Name = "BarButtonItemGL"
        Me.BarButtonItemGL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemSrchGL
        '
        Me.BarButtonItemSrchGL.Caption = "Search GL"
        Me.BarButtonItemSrchGL.Id = 92
        Me.BarButtonItemSrchGL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchGL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchGL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchGL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchGL.Name = "BarButtonItemSrchGL"
        Me.BarButtonItemSrchGL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemBrowseGL
        '
        Me.BarButtonItemBrowseGL.Caption = "Browse GL"
        Me.BarButtonItemBrowseGL.Id = 93
        Me.BarButtonItemBrowseGL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBrowseGL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBrowseGL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBrowseGL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBrowseGL.Name = "BarButtonItemBrowseGL"
        Me.BarButtonItemBrowseGL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemBankTrans
        '
        Me.BarButtonItemBankTrans.Caption = "Bank Transfer/Deposit"
        Me.BarButtonItemBankTrans.Id = 94
        Me.BarButtonItemBankTrans.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBankTrans.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBankTrans.Name = "BarButtonItemBankTrans"
        '
        'BarButtonItemSrchBankTrans
        '
        Me.BarButtonItemSrchBankTrans.Caption = "Search Bank Transfers"
        Me.BarButtonItemSrchBankTrans.Id = 95
        Me.BarButtonItemSrchBankTrans.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchBankTrans.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchBankTrans.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchBankTrans.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchBankTrans.Name = "BarButtonItemSrchBankTrans"
        Me.BarButtonItemSrchBankTrans.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemChkRun
        '
        Me.BarButtonItemChkRun.Caption = "Check Run"
        Me.BarButtonItemChkRun.Id = 96
        Me.BarButtonItemChkRun.ImageOptions.Image = CType(resources.GetObject("BarButtonItemChkRun.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemChkRun.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemChkRun.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemChkRun.Name = "BarButtonItemChkRun"
        '
        'BarButtonItemChkReg
        '
        Me.BarButtonItemChkReg.Caption = "Check Register"
        Me.BarButtonItemChkReg.Id = 97
        Me.BarButtonItemChkReg.ImageOptions.Image = CType(resources.GetObject("BarButtonItemChkReg.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemChkReg.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemChkReg.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemChkReg.Name = "BarButtonItemChkReg"
        '
        'BarButtonItemBankRec
        '
        Me.BarButtonItemBankRec.Caption = "Bank Reconciliation"
        Me.BarButtonItemBankRec.Id = 98
        Me.BarButtonItemBankRec.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBankRec.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBankRec.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBankRec.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBankRec.Name = "BarButtonItemBankRec"
        '
        'BarButtonItemSupPur
        '
        Me.BarButtonItemSupPur.Caption = "Supplier Purchase "
        Me.BarButtonItemSupPur.Id = 99
        Me.BarButtonItemSupPur.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSupPur.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSupPur.Name = "BarButtonItemSupPur"
        '
        'BarButtonItemSupPay
        '
        Me.BarButtonItemSupPay.Caption = "Supplier Payment"
        Me.BarButtonItemSupPay.Id = 100
        Me.BarButtonItemSupPay.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSupPay.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSupPay.Name = "BarButtonItemSupPay"
        '
        'BarButtonItemARList
        '
        Me.BarButtonItemARList.Caption = "A/R Listing"
        Me.BarButtonItemARList.Id = 101
        Me.BarButtonItemARList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemARList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemARList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemARList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemARList.Name = "BarButtonItemARList"
        '
        'BarButtonItemCustCr
        '
        Me.BarButtonItemCustCr.Caption = "Review Credit"
        Me.BarButtonItemCustCr.Id = 102
        Me.BarButtonItemCustCr.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCustCr.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCustCr.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCustCr.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCustCr.Name = "BarButtonItemCustCr"
        '
        'BarButtonItemCustAccHist
        '
        Me.BarButtonItemCustAccHist.Caption = "Customer Account History"
        Me.BarButtonItemCustAccHist.Id = 103
        Me.BarButtonItemCustAccHist.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemCustAccHist.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemCustAccHist.Name = "BarButtonItemCustAccHist"
        '
        'BarButtonItemAPList
        '
        Me.BarButtonItemAPList.Caption = "A/P Listing"
        Me.BarButtonItemAPList.Id = 104
        Me.BarButtonItemAPList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPList.Name = "BarButtonItemAPList"
        '
        'BarButtonItemGRN
        '
        Me.BarButtonItemGRN.Caption = "Goods Received Note"
        Me.BarButtonItemGRN.Id = 105
        Me.BarButtonItemGRN.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGRN.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemGRN.Name = "BarButtonItemGRN"
        '
        'BarButtonItemSupHist
        '
        Me.BarButtonItemSupHist.Caption = "Supplier History"
        Me.BarButtonItemSupHist.Id = 106
        Me.BarButtonItemSupHist.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemSupHist.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemSupHist.Name = "BarButtonItemSupHist"
        '
        'BarButtonItemAPRemind
        '
        Me.BarButtonItemAPRemind.Caption = "A/P Reminders"
        Me.BarButtonItemAPRemind.Id = 107
        Me.BarButtonItemAPRemind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPRemind.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPRemind.Name = "BarButtonItemAPRemind"
        '
        'BarButtonItemRecallState
        '
        Me.BarButtonItemRecallState.Caption = "Recall Statements"
        Me.BarButtonItemRecallState.Id = 108
        Me.BarButtonItemRecallState.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecallState.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecallState.Name = "BarButtonItemRecallState"
        '
        'BarButtonItemGLCA
        '
        Me.BarButtonItemGLCA.Caption = "Chart of Accounts"
        Me.BarButtonItemGLCA.Id = 109
        Me.BarButtonItemGLCA.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGLCA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemGLCA.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGLCA.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGLCA.Name = "BarButtonItemGLCA"
        '
        'BarButtonItemIntGL
        '
        Me.BarButtonItemIntGL.Caption = "Integrated Accounts"
        Me.BarButtonItemIntGL.Id = 110
        Me.BarButtonItemIntGL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIntGL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemIntGL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemIntGL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemIntGL.Name = "BarButtonItemIntGL"
        '
        'BarButtonItemFiscal
        '
        Me.BarButtonItemFiscal.Caption = "Fiscal Year"
        Me.BarButtonItemFiscal.Id = 111
        Me.BarButtonItemFiscal.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFiscal.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFiscal.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFiscal.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFiscal.Name = "BarButtonItemFiscal"
        Me.BarButtonItemFiscal.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonItemStateRun
        '
        Me.BarButtonItemStateRun.Caption = "Statement Run"
        Me.BarButtonItemStateRun.Id = 112
        Me.BarButtonItemStateRun.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStateRun.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStateRun.Name = "BarButtonItemStateRun"
        '
        'BarButtonItemViewState
        '
        Me.BarButtonItemViewState.Caption = "Customer E-Statements"
        Me.BarButtonItemViewState.Id = 113
        Me.BarButtonItemViewState.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewState.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewState.Name = "BarButtonItemViewState"
        '
        'BarButtonItemRemittance
        '
        Me.BarButtonItemRemittance.Caption = "Sales Tax Remittance"
        Me.BarButtonItemRemittance.Id = 114
        Me.BarButtonItemRemittance.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemRemittance.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemRemittance.Name = "BarButtonItemRemittance"
        '
        'BarButtonItemCust
        '
        Me.BarButtonItemCust.Caption = "Add New Customer"
        Me.BarButtonItemCust.Id = 115
        Me.BarButtonItemCust.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCust.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCust.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCust.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCust.Name = "BarButtonItemCust"
        '
        'BarButtonItemSrchCust
        '
        Me.BarButtonItemSrchCust.Caption = "Search Customers"
        Me.BarButtonItemSrchCust.Id = 116
        Me.BarButtonItemSrchCust.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchCust.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchCust.Name = "BarButtonItemSrchCust"
        '
        'BarButtonItemViewCust
        '
        Me.BarButtonItemViewCust.Caption = "View Active Customers"
        Me.BarButtonItemViewCust.Id = 117
        Me.BarButtonItemViewCust.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewCust.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewCust.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemViewCust.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemViewCust.Name = "BarButtonItemViewCust"
        '
        'BarButtonItemUpCust
        '
        Me.BarButtonItemUpCust.Caption = "Update Active Status"
        Me.BarButtonItemUpCust.Id = 118
        Me.BarButtonItemUpCust.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUpCust.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUpCust.Name = "BarButtonItemUpCust"
        Me.BarButtonItemUpCust.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemRentList
        '
        Me.BarButtonItemRentList.Caption = "Rental Listing"
        Me.BarButtonItemRentList.Id = 119
        Me.BarButtonItemRentList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRentList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRentList.Name = "BarButtonItemRentList"
        '
        'BarButtonItemUpCustProfile
        '
        Me.BarButtonItemUpCustProfile.Caption = "Update Profiles"
        Me.BarButtonItemUpCustProfile.Id = 120
        Me.BarButtonItemUpCustProfile.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUpCustProfile.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUpCustProfile.Name = "BarButtonItemUpCustProfile"
        '
        'BarButtonItemCustFin
        '
        Me.BarButtonItemCustFin.Caption = "Modify Financial Info"
        Me.BarButtonItemCustFin.Id = 121
        Me.BarButtonItemCustFin.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCustFin.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCustFin.Name = "BarButtonItemCustFin"
        '
        'BarButtonItemCustTax
        '
        Me.BarButtonItemCustTax.Caption = "Update Customer Tax Status"
        Me.BarButtonItemCustTax.Id = 122
        Me.BarButtonItemCustTax.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCustTax.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCustTax.Name = "BarButtonItemCustTax"
        '
        'BarButtonItemService
        '
        Me.BarButtonItemService.Caption = "Create New Service Ticket"
        Me.BarButtonItemService.Id = 123
        Me.BarButtonItemService.ImageOptions.Image = CType(resources.GetObject("BarButtonItemService.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemService.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemService.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemService.Name = "BarButtonItemService"
        '
        'BarButtonItemSrchSrv
        '
        Me.BarButtonItemSrchSrv.Caption = "Search Service Tickets"
        Me.BarButtonItemSrchSrv.Id = 124
        Me.BarButtonItemSrchSrv.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchSrv.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchSrv.Name = "BarButtonItemSrchSrv"
        '
        'BarButtonItemUnassignedTickets
        '
        Me.BarButtonItemUnassignedTickets.Caption = "Unassigned Tickets"
        Me.BarButtonItemUnassignedTickets.Id = 125
        Me.BarButtonItemUnassignedTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUnassignedTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUnassignedTickets.Name = "BarButtonItemUnassignedTickets"
        '
        'BarButtonItemOpenTickets
        '
        Me.BarButtonItemOpenTickets.Caption = "Open Tickets"
        Me.BarButtonItemOpenTickets.Id = 126
        Me.BarButtonItemOpenTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpenTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpenTickets.Name = "BarButtonItemOpenTickets"
        '
        'BarButtonItemClosedTickets
        '
        Me.BarButtonItemClosedTickets.Caption = "Closed Tickets"
        Me.BarButtonItemClosedTickets.Id = 127
        Me.BarButtonItemClosedTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemClosedTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemClosedTickets.Name = "BarButtonItemClosedTickets"
        '
        'BarButtonItemCancelTickets
        '
        Me.BarButtonItemCancelTickets.Caption = "Cancelled Tickets"
        Me.BarButtonItemCancelTickets.Id = 128
        Me.BarButtonItemCancelTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCancelTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCancelTickets.Name = "BarButtonItemCancelTickets"
        '
        'BarButtonItemNoChargeTickets
        '
        Me.BarButtonItemNoChargeTickets.Caption = "No Charge Tickets"
        Me.BarButtonItemNoChargeTickets.Id = 129
        Me.BarButtonItemNoChargeTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNoChargeTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNoChargeTickets.Name = "BarButtonItemNoChargeTickets"
        '
        'BarButtonItemSettledTickets
        '
        Me.BarButtonItemSettledTickets.Caption = "Settled Tickets"
        Me.BarButtonItemSettledTickets.Id = 130
        Me.BarButtonItemSettledTickets.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSettledTickets.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSettledTickets.Name = "BarButtonItemSettledTickets"
        '
        'BarButtonItemAddSKU
        '
        Me.BarButtonItemAddSKU.Caption = "Add New SKU"
        Me.BarButtonItemAddSKU.Id = 131
        Me.BarButtonItemAddSKU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAddSKU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAddSKU.Name = "BarButtonItemAddSKU"
        '
        'BarButtonItemSrchSKU
        '
        Me.BarButtonItemSrchSKU.Caption = "Search Active Items"
        Me.BarButtonItemSrchSKU.Id = 132
        Me.BarButtonItemSrchSKU.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchSKU.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchSKU.Name = "BarButtonItemSrchSKU"
        Me.BarButtonItemSrchSKU.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemBrowseSKU
        '
        Me.BarButtonItemBrowseSKU.Caption = "Browse Item Profiles"
        Me.BarButtonItemBrowseSKU.Id = 133
        Me.BarButtonItemBrowseSKU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBrowseSKU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBrowseSKU.Name = "BarButtonItemBrowseSKU"
        '
        'BarButtonItemViewSKU
        '
        Me.BarButtonItemViewSKU.Caption = "View Active SKUs"
        Me.BarButtonItemViewSKU.Id = 134
        Me.BarButtonItemViewSKU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemViewSKU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemViewSKU.Name = "BarButtonItemViewSKU"
        '
        'BarButtonItemTraceSKU
        '
        Me.BarButtonItemTraceSKU.Caption = "Trace SKU"
        Me.BarButtonItemTraceSKU.Id = 135
        Me.BarButtonItemTraceSKU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTraceSKU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTraceSKU.Name = "BarButtonItemTraceSKU"
        '
        'BarButtonItemCPQ
        '
        Me.BarButtonItemCPQ.Caption = "CPQ Adjustment"
        Me.BarButtonItemCPQ.Id = 136
        Me.BarButtonItemCPQ.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCPQ.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCPQ.Name = "BarButtonItemCPQ"
        '
        'BarButtonItemBrowseCPQ
        '
        Me.BarButtonItemBrowseCPQ.Caption = "Browse CPQ Adjustments"
        Me.BarButtonItemBrowseCPQ.Id = 137
        Me.BarButtonItemBrowseCPQ.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBrowseCPQ.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBrowseCPQ.Name = "BarButtonItemBrowseCPQ"
        '
        'BarButtonItemTC
        '
        Me.BarButtonItemTC.Caption = "Time Clock"
        Me.BarButtonItemTC.Id = 138
        Me.BarButtonItemTC.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTC.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTC.Name = "BarButtonItemTC"
        '
        'BarButtonItemOpenTCLogs
        '
        Me.BarButtonItemOpenTCLogs.Caption = "Open Logs"
        Me.BarButtonItemOpenTCLogs.Id = 139
        Me.BarButtonItemOpenTCLogs.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOpenTCLogs.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOpenTCLogs.Name = "BarButtonItemOpenTCLogs"
        '
        'BarButtonItemClosedTCLogs
        '
        Me.BarButtonItemClosedTCLogs.Caption = "Closed Logs"
        Me.BarButtonItemClosedTCLogs.Id = 140
        Me.BarButtonItemClosedTCLogs.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemClosedTCLogs.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemClosedTCLogs.Name = "BarButtonItemClosedTCLogs"
        '
        'BarButtonItemPaySheets
        '
        Me.BarButtonItemPaySheets.Caption = "Payroll Timesheets"
        Me.BarButtonItemPaySheets.Id = 141
        Me.BarButtonItemPaySheets.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPaySheets.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPaySheets.Name = "BarButtonItemPaySheets"
        '
        'BarButtonItemSrchTCLogs
        '
        Me.BarButtonItemSrchTCLogs.Caption = "Search Logs"
        Me.BarButtonItemSrchTCLogs.Id = 142
        Me.BarButtonItemSrchTCLogs.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchTCLogs.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchTCLogs.Name = "BarButtonItemSrchTCLogs"
        '
        'BarButtonItemManageDept
        '
        Me.BarButtonItemManageDept.Caption = "Manage Departments"
        Me.BarButtonItemManageDept.Id = 143
        Me.BarButtonItemManageDept.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemManageDept.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemManageDept.Name = "BarButtonItemManageDept"
        '
        'BarButtonItemTCWage
        '
        Me.BarButtonItemTCWage.Caption = "Wage Analysis"
        Me.BarButtonItemTCWage.Id = 144
        Me.BarButtonItemTCWage.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTCWage.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTCWage.Name = "BarButtonItemTCWage"
        '
        'BarButtonItemAddSup
        '
        Me.BarButtonItemAddSup.Caption = "Add New Supplier"
        Me.BarButtonItemAddSup.Id = 145
        Me.BarButtonItemAddSup.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAddSup.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAddSup.Name = "BarButtonItemAddSup"
        '
        'BarButtonItemSrchSup
        '
        Me.BarButtonItemSrchSup.Caption = "Search Suppliers"
        Me.BarButtonItemSrchSup.Id = 146
        Me.BarButtonItemSrchSup.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSrchSup.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSrchSup.Name = "BarButtonItemSrchSup"
        '
        'BarButtonItemSupList
        '
        Me.BarButtonItemSupList.Caption = "Active Supplier Listing"
        Me.BarButtonItemSupList.Id = 147
        Me.BarButtonItemSupList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSupList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSupList.Name = "BarButtonItemSupList"
        '
        'BarButtonItemViewAllSup
        '
        Me.BarButtonItemViewAllSup.Caption = "View All Suppliers"
        Me.BarButtonItemViewAllSup.Id = 148
        Me.BarButtonItemViewAllSup.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemViewAllSup.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemViewAllSup.Name = "BarButtonItemViewAllSup"
        '
        'BarButtonItemBackup
        '
        Me.BarButtonItemBackup.Caption = "Backup Data"
        Me.BarButtonItemBackup.Id = 149
        Me.BarButtonItemBackup.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBackup.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBackup.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBackup.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBackup.Name = "BarButtonItemBackup"
        '
        'BarButtonItemDC
        '
        Me.BarButtonItemDC.Caption = "Verify Local Data Connection"
        Me.BarButtonItemDC.Id = 151
        Me.BarButtonItemDC.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDC.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDC.Name = "BarButtonItemDC"
        '
        'BarButtonItemViewSR
        '
        Me.BarButtonItemViewSR.Caption = "View Open Drawers"
        Me.BarButtonItemViewSR.Id = 154
        Me.BarButtonItemViewSR.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewSR.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewSR.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemViewSR.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemViewSR.Name = "BarButtonItemViewSR"
        Me.BarButtonItemViewSR.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemRecallOrd
        '
        Me.BarButtonItemRecallOrd.Caption = "Recall Order"
        Me.BarButtonItemRecallOrd.Id = 156
        Me.BarButtonItemRecallOrd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecallOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecallOrd.Name = "BarButtonItemRecallOrd"
        Me.BarButtonItemRecallOrd.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemSupport
        '
        Me.BarButtonItemSupport.Caption = "Support"
        Me.BarButtonItemSupport.Id = 157
        Me.BarButtonItemSupport.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSupport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSupport.Name = "BarButtonItemSupport"
        '
        'BarButtonItemExit
        '
        Me.BarButtonItemExit.Caption = "Exit ElroNix"
        Me.BarButtonItemExit.Id = 160
        Me.BarButtonItemExit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExit.Name = "BarButtonItemExit"
        '
        'BarButtonItemChngPass
        '
        Me.BarButtonItemChngPass.Caption = "Change Password"
        Me.BarButtonItemChngPass.Id = 162
        Me.BarButtonItemChngPass.ImageOptions.Image = CType(resources.GetObject("BarButtonItemChngPass.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemChngPass.Name = "BarButtonItemChngPass"
        Me.BarButtonItemChngPass.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemStations
        '
        Me.BarButtonItemStations.Caption = "Configure Stations"
        Me.BarButtonItemStations.Id = 163
        Me.BarButtonItemStations.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStations.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStations.Name = "BarButtonItemStations"
        Me.BarButtonItemStations.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemMngSR
        '
        Me.BarButtonItemMngSR.Caption = "Manage Station Reads"
        Me.BarButtonItemMngSR.Id = 165
        Me.BarButtonItemMngSR.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMngSR.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMngSR.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMngSR.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMngSR.Name = "BarButtonItemMngSR"
        '
        'BarButtonItemDefaults
        '
        Me.BarButtonItemDefaults.Caption = "Configure System Defaults"
        Me.BarButtonItemDefaults.Id = 166
        Me.BarButtonItemDefaults.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDefaults.Name = "BarButtonItemDefaults"
        Me.BarButtonItemDefaults.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemCfgTchMnu
        '
        Me.BarButtonItemCfgTchMnu.Caption = "Configure QuickTouch Menu"
        Me.BarButtonItemCfgTchMnu.Id = 167
        Me.BarButtonItemCfgTchMnu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCfgTchMnu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCfgTchMnu.Name = "BarButtonItemCfgTchMnu"
        '
        'BarButtonItemCfgMscMnu
        '
        Me.BarButtonItemCfgMscMnu.Caption = "Configure Misc. Menu"
        Me.BarButtonItemCfgMscMnu.Id = 168
        Me.BarButtonItemCfgMscMnu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCfgMscMnu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCfgMscMnu.Name = "BarButtonItemCfgMscMnu"
        '
        'BarButtonItemCfgEml
        '
        Me.BarButtonItemCfgEml.Caption = "Email Configuration"
        Me.BarButtonItemCfgEml.Id = 169
        Me.BarButtonItemCfgEml.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCfgEml.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCfgEml.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCfgEml.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCfgEml.Name = "BarButtonItemCfgEml"
        Me.BarButtonItemCfgEml.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemReg
        '
        Me.BarButtonItemReg.Caption = "Product Registration"
        Me.BarButtonItemReg.Id = 170
        Me.BarButtonItemReg.ImageOptions.Image = CType(resources.GetObject("BarButtonItemReg.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemReg.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemReg.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemReg.Name = "BarButtonItemReg"
        Me.BarButtonItemReg.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemCfgSec
        '
        Me.BarButtonItemCfgSec.Caption = "Configure System Security"
        Me.BarButtonItemCfgSec.Id = 171
        Me.BarButtonItemCfgSec.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCfgSec.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCfgSec.Name = "BarButtonItemCfgSec"
        '
        'BarButtonItem114
        '
        Me.BarButtonItem114.Caption = "BarButtonItem114"
        Me.BarButtonItem114.Id = 172
        Me.BarButtonItem114.Name = "BarButtonItem114"
        '
        'BarButtonItemEventLog
        '
        Me.BarButtonItemEventLog.Caption = "Event Logs"
        Me.BarButtonItemEventLog.Id = 173
        Me.BarButtonItemEventLog.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEventLog.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEventLog.Name = "BarButtonItemEventLog"
        '
        'BarButtonItemStkTransfer
        '
        Me.BarButtonItemStkTransfer.Caption = "Stock Transfer"
        Me.BarButtonItemStkTransfer.Id = 174
        Me.BarButtonItemStkTransfer.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStkTransfer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStkTransfer.Name = "BarButtonItemStkTransfer"
        '
        'BarButtonItemStkLevels
        '
        Me.BarButtonItemStkLevels.Caption = "Stock Levels"
        Me.BarButtonItemStkLevels.Id = 175
        Me.BarButtonItemStkLevels.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStkLevels.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStkLevels.Name = "BarButtonItemStkLevels"
        '
        'BarButtonItemReorder
        '
        Me.BarButtonItemReorder.Caption = "Reorder Status"
        Me.BarButtonItemReorder.Id = 176
        Me.BarButtonItemReorder.ImageOptions.Image = CType(resources.GetObject("BarButtonItemReorder.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemReorder.Name = "BarButtonItemReorder"
        '
        'BarButtonItemPriceLookup
        '
        Me.BarButtonItemPriceLookup.Caption = "Item Lookup"
        Me.BarButtonItemPriceLookup.Id = 177
        Me.BarButtonItemPriceLookup.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPriceLookup.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPriceLookup.Name = "BarButtonItemPriceLookup"
        '
        'BarButtonItemPriceWiz
        '
        Me.BarButtonItemPriceWiz.Caption = "Pricing Wizard"
        Me.BarButtonItemPriceWiz.Id = 178
        Me.BarButtonItemPriceWiz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPriceWiz.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPriceWiz.Name = "BarButtonItemPriceWiz"
        '
        'BarButtonItemPriceDisc
        '
        Me.BarButtonItemPriceDisc.Caption = "Price Discounting"
        Me.BarButtonItemPriceDisc.Id = 179
        Me.BarButtonItemPriceDisc.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPriceDisc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPriceDisc.Name = "BarButtonItemPriceDisc"
        Me.BarButtonItemPriceDisc.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemInvBarcode
        '
        Me.BarButtonItemInvBarcode.Caption = "Barcoding && Price Tags"
        Me.BarButtonItemInvBarcode.Id = 180
        Me.BarButtonItemInvBarcode.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInvBarcode.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInvBarcode.Name = "BarButtonItemInvBarcode"
        Me.BarButtonItemInvBarcode.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemPrePrice
        '
        Me.BarButtonItemPrePrice.Caption = "Pre-Pricing"
        Me.BarButtonItemPrePrice.Id = 181
        Me.BarButtonItemPrePrice.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrePrice.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrePrice.Name = "BarButtonItemPrePrice"
        '
        'BarButtonItemBINLbl
        '
        Me.BarButtonItemBINLbl.Caption = "BIN Labels"
        Me.BarButtonItemBINLbl.Id = 182
        Me.BarButtonItemBINLbl.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBINLbl.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBINLbl.Name = "BarButtonItemBINLbl"
        '
        'BarButtonItemPO
        '
        Me.BarButtonItemPO.Caption = "Generate PO"
        Me.BarButtonItemPO.Id = 183
        Me.BarButtonItemPO.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPO.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPO.Name = "BarButtonItemPO"
        Me.BarButtonItemPO.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemSrchPO
        '
        Me.BarButtonItemSrchPO.Caption = "Search POs"
        Me.BarButtonItemSrchPO.Id = 184
        Me.BarButtonItemSrchPO.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchPO.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchPO.Name = "BarButtonItemSrchPO"
        '
        'BarButtonItemPOList
        '
        Me.BarButtonItemPOList.Caption = "PO Listing"
        Me.BarButtonItemPOList.Id = 185
        Me.BarButtonItemPOList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPOList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPOList.Name = "BarButtonItemPOList"
        '
        'BarButtonItemOpenPO
        '
        Me.BarButtonItemOpenPO.Caption = "Open POs"
        Me.BarButtonItemOpenPO.Id = 186
        Me.BarButtonItemOpenPO.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpenPO.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpenPO.Name = "BarButtonItemOpenPO"
        '
        'BarButtonItemViewSalesOrd
        '
        Me.BarButtonItemViewSalesOrd.Caption = "View Sales Orders"
        Me.BarButtonItemViewSalesOrd.Id = 187
        Me.BarButtonItemViewSalesOrd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewSalesOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewSalesOrd.Name = "BarButtonItemViewSalesOrd"
        '
        'BarButtonItemRMA
        '
        Me.BarButtonItemRMA.Caption = "Generate RMA"
        Me.BarButtonItemRMA.Id = 188
        Me.BarButtonItemRMA.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRMA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRMA.Name = "BarButtonItemRMA"
        Me.BarButtonItemRMA.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemSrchRMA
        '
        Me.BarButtonItemSrchRMA.Caption = "Search RMAs"
        Me.BarButtonItemSrchRMA.Id = 189
        Me.BarButtonItemSrchRMA.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchRMA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchRMA.Name = "BarButtonItemSrchRMA"
        '
        'BarButtonItemBrowseRMA
        '
        Me.BarButtonItemBrowseRMA.Caption = "Browse RMAs"
        Me.BarButtonItemBrowseRMA.Id = 190
        Me.BarButtonItemBrowseRMA.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBrowseRMA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBrowseRMA.Name = "BarButtonItemBrowseRMA"
        '
        'BarButtonItemInvDG
        '
        Me.BarButtonItemInvDG.Caption = "Damaged Goods"
        Me.BarButtonItemInvDG.Id = 191
        Me.BarButtonItemInvDG.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInvDG.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInvDG.Name = "BarButtonItemInvDG"
        '
        'BarButtonItemLayList
        '
        Me.BarButtonItemLayList.Caption = "Layaways Listing"
        Me.BarButtonItemLayList.Id = 192
        Me.BarButtonItemLayList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemLayList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemLayList.Name = "BarButtonItemLayList"
        Me.BarButtonItemLayList.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemSrchLay
        '
        Me.BarButtonItemSrchLay.Caption = "Search Laywaays"
        Me.BarButtonItemSrchLay.Id = 193
        Me.BarButtonItemSrchLay.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSrchLay.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSrchLay.Name = "BarButtonItemSrchLay"
        '
        'BarButtonItem136
        '
        Me.BarButtonItem136.Caption = "BarButtonItem136"
        Me.BarButtonItem136.Id = 194
        Me.BarButtonItem136.Name = "BarButtonItem136"
        '
        'BarButtonItemChangeSKU
        '
        Me.BarButtonItemChangeSKU.Caption = "Change SKU"
        Me.BarButtonItemChangeSKU.Id = 195
        Me.BarButtonItemChangeSKU.ImageOptions.Image = CType(resources.GetObject("BarButtonItemChangeSKU.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemChangeSKU.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemChangeSKU.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemChangeSKU.Name = "BarButtonItemChangeSKU"
        Me.BarButtonItemChangeSKU.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemInvMods
        '
        Me.BarButtonItemInvMods.Caption = "Item Modifiers"
        Me.BarButtonItemInvMods.Id = 196
        Me.BarButtonItemInvMods.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInvMods.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInvMods.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemInvMods.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemInvMods.Name = "BarButtonItemInvMods"
        Me.BarButtonItemInvMods.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemInvComm
        '
        Me.BarButtonItemInvComm.Caption = "Assign Commissions"
        Me.BarButtonItemInvComm.Id = 197
        Me.BarButtonItemInvComm.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInvComm.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInvComm.Name = "BarButtonItemInvComm"
        Me.BarButtonItemInvComm.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItemAddEmp
        '
        Me.BarButtonItemAddEmp.Caption = "Add/View Employees"
        Me.BarButtonItemAddEmp.Id = 198
        Me.BarButtonItemAddEmp.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemAddEmp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemAddEmp.Name = "BarButtonItemAddEmp"
        '
        'BarButtonItemPRRun
        '
        Me.BarButtonItemPRRun.Caption = "Run Payroll"
        Me.BarButtonItemPRRun.Id = 199
        Me.BarButtonItemPRRun.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPRRun.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPRRun.Name = "BarButtonItemPRRun"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 200
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 201
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItemGCOpen
        '
        Me.BarButtonItemGCOpen.Caption = "Recent Transactions"
        Me.BarButtonItemGCOpen.Id = 205
        Me.BarButtonItemGCOpen.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCOpen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCOpen.Name = "BarButtonItemGCOpen"
        '
        'BarButtonItemGCVerify
        '
        Me.BarButtonItemGCVerify.Caption = "Verify Configuration"
        Me.BarButtonItemGCVerify.Id = 206
        Me.BarButtonItemGCVerify.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGCVerify.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemGCVerify.Name = "BarButtonItemGCVerify"
        '
        'BarButtonItemDDL
        '
        Me.BarButtonItemDDL.Caption = "Modify Drop Down Lists"
        Me.BarButtonItemDDL.Id = 207
        Me.BarButtonItemDDL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDDL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDDL.Name = "BarButtonItemDDL"
        '
        'BarButtonItemArena
        '
        Me.BarButtonItemArena.Caption = "BarButtonItemArena"
        Me.BarButtonItemArena.Id = 208
        Me.BarButtonItemArena.Name = "BarButtonItemArena"
        '
        'BarButtonItemTS
        '
        Me.BarButtonItemTS.Caption = "Arena Ticket Seller"
        Me.BarButtonItemTS.Id = 209
        Me.BarButtonItemTS.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTS.Name = "BarButtonItemTS"
        '
        'BarButtonItemVehicle
        '
        Me.BarButtonItemVehicle.Caption = "Vehicle Maintenance"
        Me.BarButtonItemVehicle.Id = 210
        Me.BarButtonItemVehicle.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVehicle.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVehicle.Name = "BarButtonItemVehicle"
        '
        'BarButtonItemRes
        '
        Me.BarButtonItemRes.Caption = "Residence Tracking"
        Me.BarButtonItemRes.Id = 211
        Me.BarButtonItemRes.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRes.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRes.Name = "BarButtonItemRes"
        '
        'BarButtonItemUOM
        '
        Me.BarButtonItemUOM.Caption = "UOM Configuration"
        Me.BarButtonItemUOM.Id = 212
        Me.BarButtonItemUOM.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUOM.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUOM.Name = "BarButtonItemUOM"
        '
        'BarButtonItemSysTax
        '
        Me.BarButtonItemSysTax.Caption = "Configure Tax System"
        Me.BarButtonItemSysTax.Id = 214
        Me.BarButtonItemSysTax.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSysTax.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSysTax.Name = "BarButtonItemSysTax"
        '
        'BarButtonItemRecentGL
        '
        Me.BarButtonItemRecentGL.Caption = "Recent GL Postings"
        Me.BarButtonItemRecentGL.Id = 215
        Me.BarButtonItemRecentGL.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRecentGL.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRecentGL.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRecentGL.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRecentGL.Name = "BarButtonItemRecentGL"
        Me.BarButtonItemRecentGL.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemUF
        '
        Me.BarButtonItemUF.Caption = "Undeposited Funds"
        Me.BarButtonItemUF.Id = 216
        Me.BarButtonItemUF.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUF.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUF.Name = "BarButtonItemUF"
        '
        'BarButtonItemSerIncoming
        '
        Me.BarButtonItemSerIncoming.Caption = "Tickets w/Incoming Serial Numbers"
        Me.BarButtonItemSerIncoming.Id = 218
        Me.BarButtonItemSerIncoming.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSerIncoming.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSerIncoming.Name = "BarButtonItemSerIncoming"
        '
        'BarButtonItemEmpPayCfg
        '
        Me.BarButtonItemEmpPayCfg.Caption = "Payroll Integration Accounts"
        Me.BarButtonItemEmpPayCfg.Id = 221
        Me.BarButtonItemEmpPayCfg.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEmpPayCfg.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEmpPayCfg.Name = "BarButtonItemEmpPayCfg"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "BarHeaderItem1"
        Me.BarHeaderItem1.Id = 223
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'RegMessage
        '
        Me.RegMessage.Caption = "PRODUCT ACTIVATION REQUIRED"
        Me.RegMessage.Id = 224
        Me.RegMessage.ItemAppearance.Disabled.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegMessage.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.DarkRed
        Me.RegMessage.ItemAppearance.Disabled.Options.UseFont = True
        Me.RegMessage.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.RegMessage.ItemAppearance.Hovered.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RegMessage.ItemAppearance.Hovered.ForeColor = System.Drawing.Color.DarkRed
        Me.RegMessage.ItemAppearance.Hovered.Options.UseFont = True
        Me.RegMessage.ItemAppearance.Hovered.Options.UseForeColor = True
        Me.RegMessage.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RegMessage.ItemAppearance.Normal.ForeColor = System.Drawing.Color.DarkRed
        Me.RegMessage.ItemAppearance.Normal.Options.UseFont = True
        Me.RegMessage.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RegMessage.ItemAppearance.Pressed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RegMessage.ItemAppearance.Pressed.ForeColor = System.Drawing.Color.DarkRed
        Me.RegMessage.ItemAppearance.Pressed.Options.UseFont = True
        Me.RegMessage.ItemAppearance.Pressed.Options.UseForeColor = True
        Me.RegMessage.Name = "RegMessage"
        Me.RegMessage.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemViewOrd
        '
        Me.BarButtonItemViewOrd.Caption = "View Orders"
        Me.BarButtonItemViewOrd.Id = 225
        Me.BarButtonItemViewOrd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemViewOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemViewOrd.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemViewOrd.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemViewOrd.Name = "BarButtonItemViewOrd"
        '
        'BarButtonItemFTP
        '
        Me.BarButtonItemFTP.Caption = "FTP"
        Me.BarButtonItemFTP.Id = 226
        Me.BarButtonItemFTP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFTP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFTP.Name = "BarButtonItemFTP"
        '
        'BarButtonItemYEC
        '
        Me.BarButtonItemYEC.Caption = "Year End Close"
        Me.BarButtonItemYEC.Id = 229
        Me.BarButtonItemYEC.ImageOptions.Image = CType(resources.GetObject("BarButtonItemYEC.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemYEC.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemYEC.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemYEC.Name = "BarButtonItemYEC"
        Me.BarButtonItemYEC.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonItemEmail
        '
        Me.BarButtonItemEmail.Caption = "Email Distribution List"
        Me.BarButtonItemEmail.Id = 230
        Me.BarButtonItemEmail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEmail.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEmail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEmail.Name = "BarButtonItemEmail"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 231
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemPOSSta
        '
        Me.BarButtonItemPOSSta.Caption = "Change Station Defaults"
        Me.BarButtonItemPOSSta.Id = 232
        Me.BarButtonItemPOSSta.Name = "BarButtonItemPOSSta"
        Me.BarButtonItemPOSSta.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemSupPur2
        '
        Me.BarButtonItemSupPur2.Caption = "Suplier Purchase"
        Me.BarButtonItemSupPur2.Id = 234
        Me.BarButtonItemSupPur2.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSupPur2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSupPur2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSupPur2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSupPur2.Name = "BarButtonItemSupPur2"
        '
        'BarButtonItemSupPay2
        '
        Me.BarButtonItemSupPay2.Caption = "Supplier Payment"
        Me.BarButtonItemSupPay2.Id = 235
        Me.BarButtonItemSupPay2.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSupPay2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSupPay2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSupPay2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSupPay2.Name = "BarButtonItemSupPay2"
        '
        'BarButtonItemSupHist2
        '
        Me.BarButtonItemSupHist2.Caption = "Supplier History"
        Me.BarButtonItemSupHist2.Id = 236
        Me.BarButtonItemSupHist2.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSupHist2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSupHist2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSupHist2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSupHist2.Name = "BarButtonItemSupHist2"
        '
        'BarButtonWebSt
        '
        Me.BarButtonWebSt.Caption = "Configure Online Hours"
        Me.BarButtonWebSt.Id = 238
        Me.BarButtonWebSt.ImageOptions.Image = CType(resources.GetObject("BarButtonWebSt.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonWebSt.Name = "BarButtonWebSt"
        Me.BarButtonWebSt.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BBIDashCancel
        '
        Me.BBIDashCancel.Caption = "Cancelled Orders"
        Me.BBIDashCancel.Id = 241
        Me.BBIDashCancel.ImageOptions.LargeImage = CType(resources.GetObject("BBIDashCancel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BBIDashCancel.Name = "BBIDashCancel"
        Me.BBIDashCancel.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemSerOutgoing
        '
        Me.BarButtonItemSerOutgoing.Caption = "Tickets w/Outgoing Serial Numbers"
        Me.BarButtonItemSerOutgoing.Id = 242
        Me.BarButtonItemSerOutgoing.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSerOutgoing.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSerOutgoing.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSerOutgoing.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSerOutgoing.Name = "BarButtonItemSerOutgoing"
        '
        'BarButtonItemGrid
        '
        Me.BarButtonItemGrid.Caption = "Grid View"
        Me.BarButtonItemGrid.Id = 245
        Me.BarButtonItemGrid.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemGrid.Name = "BarButtonItemGrid"
        Me.BarButtonItemGrid.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemAnalytics
        '
        Me.BarButtonItemAnalytics.Caption = "Analytics"
        Me.BarButtonItemAnalytics.Id = 246
        Me.BarButtonItemAnalytics.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAnalytics.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAnalytics.Name = "BarButtonItemAnalytics"
        Me.BarButtonItemAnalytics.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Email Configuration"
        Me.BarButtonItem3.Id = 247
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemEml
        '
        Me.BarButtonItemEml.Caption = "Email Configuration"
        Me.BarButtonItemEml.Id = 248
        Me.BarButtonItemEml.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEml.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEml.Name = "BarButtonItemEml"
        Me.BarButtonItemEml.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemAudio
        '
        Me.BarButtonItemAudio.Caption = "Set Audio Alert"
        Me.BarButtonItemAudio.Id = 249
        Me.BarButtonItemAudio.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAudio.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAudio.Name = "BarButtonItemAudio"
        Me.BarButtonItemAudio.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemEvent
        '
        Me.BarButtonItemEvent.Caption = "Events"
        Me.BarButtonItemEvent.Id = 250
        Me.BarButtonItemEvent.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEvent.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEvent.Name = "BarButtonItemEvent"
        Me.BarButtonItemEvent.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'rpFile
        '
        Me.rpFile.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.rpFile.Appearance.Options.UseFont = True
        Me.rpFile.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup7, Me.RibbonPageGroup3, Me.RibbonPageGroup51})
        Me.rpFile.Name = "rpFile"
        Me.rpFile.Text = "File"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemBackup)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Data Security"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemDC)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Connections"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemSupport)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Support"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ImageOptions.Image = CType(resources.GetObject("RibbonPageGroup7.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItemEml)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItemAudio)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItemSettings)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Configuration"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItemEvent)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Event Logs"
        '
        'RibbonPageGroup51
        '
        Me.RibbonPageGroup51.AllowTextClipping = False
        Me.RibbonPageGroup51.ItemLinks.Add(Me.BarButtonItemExit)
        Me.RibbonPageGroup51.Name = "RibbonPageGroup51"
        Me.RibbonPageGroup51.Text = "Exit"
        '
        'rpDash
        '
        Me.rpDash.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpDash.Appearance.Options.UseFont = True
        Me.rpDash.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroupDashPOS, Me.RibbonPageGroupDashInv})
        Me.rpDash.Name = "rpDash"
        Me.rpDash.Text = "Dashboard"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItemAnalytics)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Analytics"
        '
        'RibbonPageGroupDashPOS
        '
        Me.RibbonPageGroupDashPOS.AllowTextClipping = False
        Me.RibbonPageGroupDashPOS.ItemLinks.Add(Me.BBIDashOpen)
        Me.RibbonPageGroupDashPOS.ItemLinks.Add(Me.BBIDashCancel)
        Me.RibbonPageGroupDashPOS.ItemLinks.Add(Me.BBIDashClosed)
        Me.RibbonPageGroupDashPOS.Name = "RibbonPageGroupDashPOS"
        Me.RibbonPageGroupDashPOS.Text = "Point of Sale"
        '
        'RibbonPageGroupDashInv
        '
        Me.RibbonPageGroupDashInv.AllowTextClipping = False
        Me.RibbonPageGroupDashInv.ItemLinks.Add(Me.BBIDashFlag)
        Me.RibbonPageGroupDashInv.Name = "RibbonPageGroupDashInv"
        Me.RibbonPageGroupDashInv.Text = "Inventory"
        '
        'rpMonitoring
        '
        Me.rpMonitoring.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpMonitoring.Appearance.Options.UseFont = True
        Me.rpMonitoring.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupKitOrd})
        Me.rpMonitoring.Name = "rpMonitoring"
        Me.rpMonitoring.Text = "Deliveries"
        '
        'RibbonPageGroupKitOrd
        '
        Me.RibbonPageGroupKitOrd.AllowTextClipping = False
        Me.RibbonPageGroupKitOrd.ImageOptions.Image = CType(resources.GetObject("RibbonPageGroupKitOrd.ImageOptions.Image"), System.Drawing.Image)
        Me.RibbonPageGroupKitOrd.ItemLinks.Add(Me.BarButtonItemMonOrd)
        Me.RibbonPageGroupKitOrd.ItemLinks.Add(Me.BarButtonItemGrid)
        Me.RibbonPageGroupKitOrd.Name = "RibbonPageGroupKitOrd"
        Me.RibbonPageGroupKitOrd.Text = "Deliveries"
        '
        'ribbonStatusBar
        '
        Me.ribbonStatusBar.ItemLinks.Add(Me.RegMessage)
        Me.ribbonStatusBar.Location = New System.Drawing.Point(0, 814)
        Me.ribbonStatusBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ribbonStatusBar.Name = "ribbonStatusBar"
        Me.ribbonStatusBar.Ribbon = Me.ribbonControl
        Me.ribbonStatusBar.Size = New System.Drawing.Size(1488, 31)
        '
        'dockManager
        '
        Me.dockManager.Form = Me
        Me.dockManager.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dockPanel})
        Me.dockManager.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane"})
        '
        'dockPanel
        '
        Me.dockPanel.Controls.Add(Me.dockPanel_Container)
        Me.dockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dockPanel.ID = New System.Guid("a045df26-1503-4d9a-99c1-a531310af22b")
        Me.dockPanel.Location = New System.Drawing.Point(0, 146)
        Me.dockPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dockPanel.Name = "dockPanel"
        Me.dockPanel.OriginalSize = New System.Drawing.Size(175, 200)
        Me.dockPanel.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dockPanel.SavedIndex = 0
        Me.dockPanel.Size = New System.Drawing.Size(175, 542)
        Me.dockPanel.Text = "REPORTING"
        Me.dockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'dockPanel_Container
        '
        Me.dockPanel_Container.Controls.Add(Me.accordionControl)
        Me.dockPanel_Container.Location = New System.Drawing.Point(4, 23)
        Me.dockPanel_Container.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dockPanel_Container.Name = "dockPanel_Container"
        Me.dockPanel_Container.Size = New System.Drawing.Size(166, 515)
        Me.dockPanel_Container.TabIndex = 0
        '
        'accordionControl
        '
        Me.accordionControl.AllowItemSelection = True
        Me.accordionControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.accordionControl.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.mainAccordionGroup, Me.ShowAccordionControlElement})
        Me.accordionControl.Location = New System.Drawing.Point(0, 0)
        Me.accordionControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.accordionControl.Name = "accordionControl"
        Me.accordionControl.Size = New System.Drawing.Size(166, 515)
        Me.accordionControl.TabIndex = 0
        Me.accordionControl.Text = "accordionControl"
        '
        'mainAccordionGroup
        '
        Me.mainAccordionGroup.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.analyticsAccordionControlElement, Me.dashboardAccordionControlElement, Me.SchedulerAccordionControlElement, Me.pointofsaleAccordionControlElement, Me.giftcardsAccordionControlElement, Me.inventoryAccordionControlElement, Me.customersAccordionControlElement, Me.accountingAccordionControlElement, Me.employeesAccordionControlElement, Me.timeclockAccordionControlElement, Me.serviceAccordionControlElement, Me.suppliersAccordionControlElement, Me.connectAccordionControlElement, Me.ArenaAccordionControlElement, Me.ExitAccordionControlElement})
        Me.mainAccordionGroup.Expanded = True
        Me.mainAccordionGroup.HeaderVisible = False
        Me.mainAccordionGroup.Name = "mainAccordionGroup"
        Me.mainAccordionGroup.Text = "mainGroup"
        '
        'analyticsAccordionControlElement
        '
        Me.analyticsAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.analyticsAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.analyticsAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.analyticsAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.analyticsAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.analyticsAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.analyticsAccordionControlElement.Name = "analyticsAccordionControlElement"
        Me.analyticsAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.analyticsAccordionControlElement.Text = "Analytics"
        '
        'dashboardAccordionControlElement
        '
        Me.dashboardAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dashboardAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.dashboardAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dashboardAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.dashboardAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dashboardAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.dashboardAccordionControlElement.Name = "dashboardAccordionControlElement"
        Me.dashboardAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.dashboardAccordionControlElement.Text = "Dashboard"
        '
        'SchedulerAccordionControlElement
        '
        Me.SchedulerAccordionControlElement.Appearance.Disabled.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.SchedulerAccordionControlElement.Appearance.Disabled.Options.UseFont = True
        Me.SchedulerAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.SchedulerAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.SchedulerAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.SchedulerAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.SchedulerAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.SchedulerAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.SchedulerAccordionControlElement.Name = "SchedulerAccordionControlElement"
        Me.SchedulerAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.SchedulerAccordionControlElement.Text = "Event Scheduler"
        '
        'pointofsaleAccordionControlElement
        '
        Me.pointofsaleAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointofsaleAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.pointofsaleAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointofsaleAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.pointofsaleAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointofsaleAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.pointofsaleAccordionControlElement.Name = "pointofsaleAccordionControlElement"
        Me.pointofsaleAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.pointofsaleAccordionControlElement.Text = "Point of Sale"
        '
        'giftcardsAccordionControlElement
        '
        Me.giftcardsAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftcardsAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.giftcardsAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftcardsAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.giftcardsAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftcardsAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.giftcardsAccordionControlElement.Name = "giftcardsAccordionControlElement"
        Me.giftcardsAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.giftcardsAccordionControlElement.Text = "Gift Cards"
        '
        'inventoryAccordionControlElement
        '
        Me.inventoryAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inventoryAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.inventoryAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inventoryAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.inventoryAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inventoryAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.inventoryAccordionControlElement.Name = "inventoryAccordionControlElement"
        Me.inventoryAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.inventoryAccordionControlElement.Text = "Inventory"
        '
        'customersAccordionControlElement
        '
        Me.customersAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customersAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.customersAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customersAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.customersAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customersAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.customersAccordionControlElement.Name = "customersAccordionControlElement"
        Me.customersAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.customersAccordionControlElement.Text = "Customers"
        '
        'accountingAccordionControlElement
        '
        Me.accountingAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.accountingAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.accountingAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.accountingAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.accountingAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.accountingAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.accountingAccordionControlElement.Name = "accountingAccordionControlElement"
        Me.accountingAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.accountingAccordionControlElement.Text = "Accounting"
        '
        'employeesAccordionControlElement
        '
        Me.employeesAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeesAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.employeesAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeesAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.employeesAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeesAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.employeesAccordionControlElement.Name = "employeesAccordionControlElement"
        Me.employeesAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.employeesAccordionControlElement.Text = "Employees"
        Me.employeesAccordionControlElement.Visible = False
        '
        'timeclockAccordionControlElement
        '
        Me.timeclockAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeclockAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.timeclockAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeclockAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.timeclockAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeclockAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.timeclockAccordionControlElement.Name = "timeclockAccordionControlElement"
        Me.timeclockAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.timeclockAccordionControlElement.Text = "Time Clock"
        '
        'serviceAccordionControlElement
        '
        Me.serviceAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serviceAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.serviceAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serviceAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.serviceAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serviceAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.serviceAccordionControlElement.Name = "serviceAccordionControlElement"
        Me.serviceAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.serviceAccordionControlElement.Text = "Service"
        '
        'suppliersAccordionControlElement
        '
        Me.suppliersAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppliersAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.suppliersAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppliersAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.suppliersAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppliersAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.suppliersAccordionControlElement.Name = "suppliersAccordionControlElement"
        Me.suppliersAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.suppliersAccordionControlElement.Text = "Suppliers"
        '
        'connectAccordionControlElement
        '
        Me.connectAccordionControlElement.Appearance.Disabled.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.connectAccordionControlElement.Appearance.Disabled.Options.UseFont = True
        Me.connectAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.connectAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.connectAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.connectAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.connectAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.connectAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.connectAccordionControlElement.Name = "connectAccordionControlElement"
        Me.connectAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.connectAccordionControlElement.Text = "Connect"
        Me.connectAccordionControlElement.Visible = False
        '
        'ArenaAccordionControlElement
        '
        Me.ArenaAccordionControlElement.Appearance.Disabled.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ArenaAccordionControlElement.Appearance.Disabled.Options.UseFont = True
        Me.ArenaAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArenaAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.ArenaAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ArenaAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.ArenaAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArenaAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.ArenaAccordionControlElement.HeaderTemplate.AddRange(New DevExpress.XtraBars.Navigation.HeaderElementInfo() {New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Image), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Text), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.HeaderControl), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.ContextButtons)})
        Me.ArenaAccordionControlElement.Name = "ArenaAccordionControlElement"
        Me.ArenaAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.ArenaAccordionControlElement.Text = "Arena"
        Me.ArenaAccordionControlElement.Visible = False
        '
        'ExitAccordionControlElement
        '
        Me.ExitAccordionControlElement.Appearance.Disabled.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ExitAccordionControlElement.Appearance.Disabled.Options.UseFont = True
        Me.ExitAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ExitAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.ExitAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ExitAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.ExitAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ExitAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.ExitAccordionControlElement.Name = "ExitAccordionControlElement"
        Me.ExitAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.ExitAccordionControlElement.Text = "Exit"
        '
        'ShowAccordionControlElement
        '
        Me.ShowAccordionControlElement.Appearance.Disabled.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ShowAccordionControlElement.Appearance.Disabled.Options.UseFont = True
        Me.ShowAccordionControlElement.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ShowAccordionControlElement.Appearance.Hovered.Options.UseFont = True
        Me.ShowAccordionControlElement.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.ShowAccordionControlElement.Appearance.Normal.Options.UseFont = True
        Me.ShowAccordionControlElement.Appearance.Pressed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ShowAccordionControlElement.Appearance.Pressed.Options.UseFont = True
        Me.ShowAccordionControlElement.HeaderTemplate.AddRange(New DevExpress.XtraBars.Navigation.HeaderElementInfo() {New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Image), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Text), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.HeaderControl), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.ContextButtons)})
        Me.ShowAccordionControlElement.Name = "ShowAccordionControlElement"
        Me.ShowAccordionControlElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.ShowAccordionControlElement.Text = "Showcase"
        '
        'tabbedView
        '
        Me.tabbedView.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabbedView.Appearance.Options.UseFont = True
        '
        'documentManager
        '
        Me.documentManager.MdiParent = Me
        Me.documentManager.RibbonAndBarsMergeStyle = DevExpress.XtraBars.Docking2010.Views.RibbonAndBarsMergeStyle.Always
        Me.documentManager.View = Me.tabbedView
        Me.documentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.tabbedView})
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Change Login Defaults"
        Me.BarButtonItem5.Id = 164
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Change Login Defaults"
        Me.BarButtonItem6.Id = 164
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.AllowTextClipping = False
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.Text = "Showcase"
        '
        'BarButtonItemSC
        '
        Me.BarButtonItemSC.Caption = "Showcase Business"
        Me.BarButtonItemSC.Id = 228
        Me.BarButtonItemSC.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSC.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSC.Name = "BarButtonItemSC"
        '
        'RibbonPageGroup24
        '
        Me.RibbonPageGroup24.AllowTextClipping = False
        Me.RibbonPageGroup24.ItemLinks.Add(Me.BarButtonItemFTP)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.Text = "Data Management"
        '
        'BarButtonItemMD
        '
        Me.BarButtonItemMD.Caption = "Manage Data"
        Me.BarButtonItemMD.Id = 213
        Me.BarButtonItemMD.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMD.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMD.Name = "BarButtonItemMD"
        '
        'RibbonPageGroupLockDB
        '
        Me.RibbonPageGroupLockDB.AllowTextClipping = False
        Me.RibbonPageGroupLockDB.Name = "RibbonPageGroupLockDB"
        Me.RibbonPageGroupLockDB.Text = "Maintenance"
        '
        'BarButtonItemLockDB
        '
        Me.BarButtonItemLockDB.Caption = "Lock Database"
        Me.BarButtonItemLockDB.Id = 203
        Me.BarButtonItemLockDB.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemLockDB.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemLockDB.Name = "BarButtonItemLockDB"
        '
        'RibbonPageGroup50
        '
        Me.RibbonPageGroup50.AllowTextClipping = False
        Me.RibbonPageGroup50.Name = "RibbonPageGroup50"
        Me.RibbonPageGroup50.Text = "Updates"
        '
        'BarButtonItemSettings
        '
        Me.BarButtonItemSettings.Caption = "Settings"
        Me.BarButtonItemSettings.Id = 251
        Me.BarButtonItemSettings.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSettings.Name = "BarButtonItemSettings"
        Me.BarButtonItemSettings.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FrmMain
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseFont = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1488, 845)
        Me.Controls.Add(Me.ribbonStatusBar)
        Me.Controls.Add(Me.ribbonControl)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmMain"
        Me.Ribbon = Me.ribbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.ribbonStatusBar
        Me.Text = "ElroNix Main Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockPanel.ResumeLayout(False)
        Me.dockPanel_Container.ResumeLayout(False)
        CType(Me.accordionControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabbedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.documentManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
