' Sets up and tears down the order record form. The constructor records whether the order is new,
' loads the first dossier, builds the print and ticket report menus from it, and, when rights are
' per site, limits the site list to the current user's authorized sites. On close, the form
' releases the lock on the document.
Imports DevExpress.Data.Filtering

Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    Private m_valid As Boolean = True
    Private m_gestionPoidsCalculMontant As Boolean = False

    Private oldDate As Date = Date.MinValue

    ''' <summary>
    ''' Constructeur du formulaire de fiche commande
    ''' </summary>
    ''' <param name="CodeCommande"></param>
    ''' <param name="TypeDoc"></param>
    Public Sub New(ByVal CodeCommande As Integer, ByVal TypeDoc As Integer)
        InitializeComponent()

        ' A code of zero or less marks a new order, e.g. 0 gives True and 12 gives False.
        m_new = If(CodeCommande <= 0, True, False)

        m_code = CodeCommande
        m_typedoc = TypeDoc

        m_type = "CLIENT"
        ' Takes a dossier with dos_code of zero or more; if none exists, no report menus or site
        ' filter are set up.
        oDossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
        If IsNothing(oDossier) = False Then
            m_gestionPoid = oDossier.dos_gestionPoids

            objParameteurEdition = New ParametreurReport(UnitOfWork1, Me, Me.BarSubImprimer, oDossier, m_typedoc, 0, SvgImageCollection1, filtrePrepa)
            ' The ticket menu uses fixed document type 50, not m_typedoc.
            objParameteurTicket = New ParametreurReport(UnitOfWork1, Me, Me.BarSubTicket, oDossier, 50, 0, SvgImageCollection1, filtrePrepa)

            If oDossier.soc_droitsParSite Then
                Dim oUser As ORDER.UTILISATEUR = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur))
                If Not IsNothing(oUser) Then
                    Dim CodeSitesAut As Collections.ArrayList = oUser.getSitesAutorises(UnitOfWork1)
                    Dim CodesSitesAutSilos As Collections.ArrayList = New Collections.ArrayList
                    ' XpCollSite then lists only sites whose sit_code is in the user's authorized
                    ' list.
                    filtreSite = New InOperator("sit_code", CodeSitesAut)
                    XpCollSite.Criteria = filtreSite
                End If
            End If
        End If
    End Sub

    Dim m_formIsLoading As Boolean = True
    ''' <summary>
    ''' fermeture du formulaire
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub XRUCommandeFiche_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GroupInfo.Expanded = True
        GroupClient.Expanded = True
        GroupCommentaire.Expanded = True
        ' The lock key is type and piece joined by "_", e.g. 3 and "C001" give "3_C001"; without a
        ' loaded order the piece comes from the text box.
        If Not IsNothing(ocom) Then
            Ralnono.Core.Verrouillage.supprimerVerrou(Me.m_typedoc & "_" & ocom.doe_piece)
        Else
            Ralnono.Core.Verrouillage.supprimerVerrou(Me.m_typedoc & "_" & doe_pieceTextEdit.Text)
        End If
    End Sub

End Class
