' Edits one client delivery address in a bound data layout and saves it through a unit of work.
' The constructor records the client code and the delivery code, and a delivery code of zero means
' a new address. On load, the form either adds a new address linked to the client found by code,
' or filters the collection down to the existing address. On validation, the form checks the
' required field, adjusts the principal flags of the client's addresses, then commits and closes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class XClientLivraisonFiche

    ''' <summary>
    ''' True only when the constructor received a delivery code of 0.
    ''' </summary>
    Dim isNew As Boolean = False
    Dim clvCode As Integer
    Dim codeCli As String
    Dim oClient As ORDER.CLIENT
    Public Sub New(ByVal codeClient As String, ByVal codeLivraison As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If codeLivraison = 0 Then
            isNew = True
        End If
        Me.clvCode = codeLivraison
        Me.codeCli = codeClient

    End Sub
    Private Sub XClientLivraisonFiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)

        If isNew = True Then
            Try
                Me.BindingContext(XpCollLivraison).AddNew()
                ' After AddNew, the binding's current item is the newly added address.
                Dim obj As ORDER.CLIENT_LIVRAISON = DirectCast(TryCast(Me.BindingContext(XpCollLivraison), CurrencyManager).Current, ORDER.CLIENT_LIVRAISON)
                'Récupération du client 
                Me.oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", codeCli))
                obj.cli_code = oClient
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Me.Close()
            End Try
        Else
            ' Filtering on the delivery code makes the bound current item the address being
            ' edited.
            XpCollLivraison.Criteria = New BinaryOperator("clv_code", Me.clvCode)
        End If

    End Sub
    Private Sub Spl_Valider_Click(sender As Object, e As EventArgs) Handles Spl_Valider.Click
        Dim o As ORDER.CLIENT_LIVRAISON = DirectCast(TryCast(Me.BindingContext(XpCollLivraison), CurrencyManager).Current, ORDER.CLIENT_LIVRAISON)
        ' A null or empty raison sociale blocks saving and shows a message instead.
        If o.clv_raisonSociale IsNot Nothing AndAlso o.clv_raisonSociale.Length > 0 Then
            'Ajout du client s'il est nouveau
            If Me.isNew = True Then
                o.cli_code = oClient
            End If
            'Si c'est une adresse de livraison principale
            'Si l'adresse de livraison est une adresse principale alors la seule , basculement
            If o.cli_code.CLIENT_LIVRAISONs.Count = 0 OrElse (o.cli_code.CLIENT_LIVRAISONs.Count = 1 AndAlso o.cli_code.CLIENT_LIVRAISONs.Contains(o)) Then
                o.clv_principal = True
            Else
                ' When this address is marked principal, every other address of the same client
                ' loses the flag.
                If o.clv_principal = True Then
                    For Each livraison As ORDER.CLIENT_LIVRAISON In o.cli_code.CLIENT_LIVRAISONs
                        If livraison.clv_code <> o.clv_code Then
                            livraison.clv_principal = False
                        End If
                    Next
                End If

            End If
            Try
                Try
                    ' The commit also saves the changed flags on the other addresses. The form
                    ' closes only when the commit succeeds, and a failure is logged while the form
                    ' stays open.
                    UnitOfWork1.CommitChanges()
                    Me.Close()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Le champs raison sociale est obligatoire.", "Erreur de validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        ' Closes without committing, so pending edits are not saved.
        Me.Close()
    End Sub
End Class
