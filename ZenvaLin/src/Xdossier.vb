Imports DevExpress.XtraNavBar
Imports DevExpress.Xpo
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.DataProcessing
Imports DevExpress.Office.Crypto
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Browsing
Imports DevExpress.Data.Browsing.Design
Imports DevExpress.XtraEditors.DXErrorProvider

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Xdossier
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout cell for the form's layout control; WithEvents lets handlers bind to it with a
    ''' Handles clause instead of AddHandler.
    ''' </summary>
    Friend WithEvents ItemForsoc_masquerCompose As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Check box editor; being Friend, other code in the same assembly can read or toggle it, not
    ''' only this form.
    ''' </summary>
    Friend WithEvents soc_afficheStatutCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_afficheStatut As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Private per-instance string that stays Nothing until something assigns it.
    ''' </summary>
    Private m_type As String

End Class
