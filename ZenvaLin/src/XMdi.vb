' Part of a designer-managed partial form class deriving from XtraForm. It holds WithEvents
' references to navigation-bar entries and status-bar items, so handlers in other parts of the
' class can attach through Handles clauses, along with one private DOSSIER field. Its Dispose
' override releases the component container first and then passes cleanup on to the base form.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.Remoting.Contexts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport.Xls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports Bukimedia.PrestaSharp.Extensions.TypeExtension
Imports ZenvaLin.Channel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach each item. Assigning a new instance
    ''' to one of these fields moves any Handles-bound event handlers onto that new instance.
    ''' </summary>
    Friend WithEvents NavBarModeRegl As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarModeleRegl As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarAnalyseProd As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarAnalyseCommande As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarAnalyseDispo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSauvegarde As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarLAF As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroupProduction As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarOFab As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarCharge As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarPlanningCharge As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarCapacite As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarParamAnnee As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarOperation As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarBareme As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarEmploye As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarPointageManuel As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarPointageSaisie As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarAnalyseTemps As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSynchroWeb As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarAttribut As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSiteInternet As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarHistoCde As DevExpress.XtraNavBar.NavBarItem
    ''' <summary>
    ''' BarStaticItem shows content in a bar without acting as a command button. BarStaticMsg and
    ''' BarStaticProgress are the two such items declared here.
    ''' </summary>
    Friend WithEvents BarStaticMsg As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents NavBarCalculMarge As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSeparatorAdm4 As DevExpress.XtraNavBar.NavBarSeparatorItem
    Friend WithEvents NavBarParamFTP As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarImportArtFourn As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents BarStaticProgress As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents NavBarImportAttributsProduits As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarSemaineType As DevExpress.XtraNavBar.NavBarItem

    ''' <summary>
    ''' Because the field is private, only code inside this class's partial parts can read or
    ''' replace it.
    ''' </summary>
    Private odossier As ZenvaLin.ORDER.DOSSIER

    ''' <summary>
    ''' This attribute makes the debugger step over the method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, where other managed objects
        ' must not be touched. components stays Nothing when the designer created no components,
        ' which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whether disposing is True or False, so the base XtraForm always performs its
        ' own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
