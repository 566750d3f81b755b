' Adds one field to the main ribbon form, holding the DevExpress tabbed view that shows its
' documents.
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports Google.Apis.Calendar.v3.Data
Imports NodaTime
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "variables"

    ''' <summary>
    ''' WithEvents lets frmMain methods bind to this view's events with Handles clauses; with no
    ''' initializer the field stays Nothing until something assigns it.
    ''' </summary>
    Private WithEvents tabbedView As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
#End Region


End Class
