Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraTab
Imports System.Runtime.InteropServices
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports BusinessObjects.ClsDT
Imports BusinessObjects.ClsCR
Imports BusinessObjects.ClsDev
Imports DevExpress.XtraEditors
Imports BusinessObjects.ClsScheduling
Imports DevExpress.XtraSplashScreen

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Designer-managed component container for this form. It stays Nothing until something assigns
    ''' it, so code that reads it must allow for an empty container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the ribbon groups and bar buttons of the main window, as one part of the partial
    ''' FrmMain class built on the DevExpress RibbonForm. Each control is a Friend WithEvents field,
    ''' so code in the same assembly can reach it, and any Sub in this class marked Handles with one
    ''' of these names is wired to that control's events automatically. Every field holds Nothing
    ''' until something assigns it, so reading a member of one before then raises
    ''' NullReferenceException. Assigning a new instance to a WithEvents field moves those Handles
    ''' bindings from the old instance to the new one.
    ''' </summary>
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A RibbonPageGroup shows buttons only through links in its ItemLinks collection. Declaring a
    ''' group field adds nothing to the ribbon, and the numbered names say nothing about which
    ''' buttons a group holds.
    ''' </summary>
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroupDashPOS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroupDashInv As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' These buttons use the BBI prefix while most others use BarButtonItem. Handles clauses must
    ''' name the exact field, so renaming any field here means updating every Handles clause that
    ''' refers to it, or the handler silently stops firing.
    ''' </summary>
    Friend WithEvents BBIDashOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BBIDashClosed As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BBIDashFlag As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBOL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRecallBOL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemViewBOL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRecallSR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMonOrd As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarButtonItem22 is declared before BarButtonItem21. Declaration order has no effect on what
    ''' the user sees, because ribbon order comes from the order of links inside each group.
    ''' </summary>
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' QuickViewConnection drops the BarButtonItem prefix but is the same type, so it follows the
    ''' same WithEvents and Nothing-until-assigned rules as its neighbours.
    ''' </summary>
    Friend WithEvents QuickViewConnection As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCheckGC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCAllTrans As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCAct As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCRedeem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCDeact As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCBT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGCCT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSrchGL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBrowseGL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBankTrans As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSrchBankTrans As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemChkRun As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemChkReg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBankRec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSupPur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSupPay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemARList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCustCr As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCustAccHist As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAPList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGRN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSupHist As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAPRemind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRecallState As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGLCA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIntGL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFiscal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStateRun As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemViewState As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRemittance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCust As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSrchCust As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemViewCust As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A group appears only after it is added to a RibbonPage's Groups collection. The number in
    ''' its name does not set its position among the other groups.
    ''' </summary>
    Friend WithEvents RibbonPageGroup50 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAnalytics As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemEml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAudio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEvent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A BarButtonItem raises ItemClick when clicked, so a Sub with Handles
    ''' BarButtonItemSettings.ItemClick runs on each click. That binding holds only while this field
    ''' refers to the instance that is shown on the ribbon.
    ''' </summary>
    Friend WithEvents BarButtonItemSettings As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' A Public field rather than a property, so any code holding a reference to the form can read
    ''' it or replace it without notice. It starts as Nothing until assigned.
    ''' </summary>
    Public cr As BusinessObjects.ClsCR
End Class
