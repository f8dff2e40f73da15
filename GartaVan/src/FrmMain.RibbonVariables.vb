' Declares the main ribbon form's controls as class fields; each is WithEvents, so any part of
' this partial class can bind their events with Handles clauses.
Imports BusinessObjects
Imports DataLayer
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors

Partial Public Class FrmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Ribbon Variables"
    Private WithEvents ribbonStatusBar As RibbonStatusBar
    Private WithEvents skinRibbonGalleryBarItem As SkinRibbonGalleryBarItem
    Private WithEvents dockManager As DevExpress.XtraBars.Docking.DockManager
    ''' <summary>
    ''' The ControlContainer holds the controls hosted inside a dock panel of the dock manager
    ''' above.
    ''' </summary>
    Private WithEvents dockPanel_Container As DevExpress.XtraBars.Docking.ControlContainer
    Private WithEvents accordionControl As AccordionControl
    Private WithEvents employeesBarButtonItem As BarButtonItem
    Private WithEvents customersBarButtonItem As BarButtonItem
    Private WithEvents barSubItemNavigation As BarSubItem
    Private WithEvents mainAccordionGroup As AccordionControlElement
    ''' <summary>
    ''' The TabbedView comes from the Docking2010 namespace, which is separate from the classic
    ''' Docking types above.
    ''' </summary>
    Private WithEvents tabbedView As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView

#End Region
End Class
