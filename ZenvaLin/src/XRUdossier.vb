' Declares the designer-side half of a DevExpress form class, holding the editors, layout items
' and toolbar buttons that make up its screen. Each editor is paired with a LayoutControlItem that
' places it in the form's layout. Two private fields, a string and an ORDER.DOSSIER reference, sit
' beside the controls and start as Nothing.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32
Imports LumisCore
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Security.Cryptography

Imports SocketTools.FileTransfer
Imports SocketTools.MailMessage
Imports SocketTools.SmtpClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container for the form's non-visual components, following the Windows Forms designer
    ''' pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class attach to these controls'
    ''' events with Handles clauses.
    ''' </summary>
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarBtnMajArtSite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnListeImp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutCtlListePrinters As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckFinMois As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutCtlParamJour As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Size limit entered as free text in a TextEdit, so the value arrives as a string.
    ''' </summary>
    Friend WithEvents soc_tailleImageMaxiOctetTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForsoc_tailleImageMaxiOctet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_facturationUnSiteUneSoucheCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_facturationUnSiteUneSouche As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarBtnMajComInterneLabo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents soc_MotCleWebMessagePaiementTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForsoc_MotCleWebMessagePaiement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_editionPrepaRecetteCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_editionPrepaRecette As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_sansOptSecuriteCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_sansOptSecurite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_methodeCalculMarge As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Typed as an ImageComboBoxEdit despite the TextEdit suffix, so the value is picked from a
    ''' list of items rather than typed.
    ''' </summary>
    Friend WithEvents soc_methodeCalculMargeTextEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents soc_MotCleWebErreurPaiementTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForsoc_MotCleWebErreurPaiement As DevExpress.XtraLayout.LayoutControlItem


    ''' <summary>
    ''' Private string with no events attached; it stays Nothing until code assigns it.
    ''' </summary>
    Private m_type As String


    ''' <summary>
    ''' Reference to an ORDER.DOSSIER object, Nothing until assigned.
    ''' </summary>
    Private oDoss As ORDER.DOSSIER


End Class
