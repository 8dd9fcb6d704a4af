' Sets up an order grid form for a given document type and keeps its data current. The constructor
' reads the first DOSSIER record, and its flags decide three things: whether the site column
' appears first, whether a parametreurGrille is attached to the grid, and whether a site filter is
' built from the current user's authorized sites. Disposal releases that helper, and each
' activation reloads the order collection.
Imports DevExpress.XtraGrid
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports ZenvaLin.ORDER
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Localization
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.Office.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraScheduler

Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ListePiece As New ArrayList
    Dim listeDoc As ArrayList = New ArrayList
    Dim codePiece As Integer = -1

    Public Sub New(typedoc As Integer)

        InitializeComponent()
        m_typedoc = typedoc

        ' Takes the first DOSSIER with dos_code of at least 1. If there is none, the site column,
        ' oParametreur and filtreSite are all left untouched.
        oDossier = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(oDossier) Then
            If oDossier.soc_afficheSite Then
                coldoe_site.Visible = True
                coldoe_site.VisibleIndex = 0
                coldoe_piece.VisibleIndex = 1
            End If
            oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubParam, GrvCommande, SvgImageCollection1)

            If oDossier.soc_droitsParSite Then
                Dim utilisateur As ZenvaLin.ORDER.UTILISATEUR = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                ' With no matching user, filtreSite keeps whatever value it already held.
                If Not utilisateur Is Nothing Then
                    Dim listeSites As ArrayList = utilisateur.getSitesAutorises(UnitOfWork1)
                    ' For type 70, a record also passes when its doe_siteDemandeur is an
                    ' authorized site, even if doe_site is not.
                    If m_typedoc = 70 Then
                        filtreSite = CriteriaOperator.Or(New InOperator("doe_site", listeSites), New InOperator("doe_siteDemandeur", listeSites))
                    Else
                        filtreSite = New InOperator("doe_site", listeSites)
                    End If
                End If
            End If
        End If


    End Sub


    Private Sub XRUCommande_Disposed(sender As Object, e As System.EventArgs) Handles MyBase.Disposed
        If oParametreur IsNot Nothing Then oParametreur.Dispose()
        oParametreur = Nothing
        GC.Collect()
    End Sub

    Private Sub XRUCommande_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            ' Reloads on every activation so changes made elsewhere appear when the user returns.
            ' Errors are logged, not raised.
            XpCollCommande.Reload()
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

End Class
