' Edits one delivery address of a client in a form bound to the XpCollLivraison collection through
' UnitOfWork1. A delivery code of 0 makes the load step add a new record linked to the client
' whose cli_code was passed in; any other code filters the collection to that one address.
' Validating requires a non-empty company name, settles which of the client's addresses is the
' main one, then commits the unit of work and closes. The close button closes the form without
' calling CommitChanges.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.Ralnono.Core

Public Class XRUClientLivraisonFiche
    ''' <summary>
    ''' True only when the constructor receives a delivery code of 0.
    ''' </summary>
    Private isNew As Boolean = False
    Dim clvCode As Integer
    Dim codeCli As String
    Dim oClient As ORDER.CLIENT
    Public Sub New(ByVal codeClient As String, ByVal codeLivraison As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        If codeLivraison = 0 Then
            isNew = True
        End If

        clvCode = codeLivraison
        codeCli = codeClient

    End Sub

    Private Sub XRUClientLivraisonFiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        initControl(DataLayoutControl1, UnitOfWork1)
        InitSkin(RibbonControl1, UnitOfWork1)

        If isNew Then
            Try
                ' AddNew makes the new record the binding's Current item, which the next line
                ' reads back.
                Me.BindingContext(XpCollLivraison).AddNew()
                Dim oClientEtabli As ORDER.CLIENT_LIVRAISON = Me.BindingContext(XpCollLivraison).Current
                oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", codeCli))
                oClientEtabli.cli_code = oClient

            Catch ex As Exception
                ' On any failure here the error is logged and the form closes.
                Messaging.LogMsg(ex)
                Me.Close()
            End Try
        Else
            XpCollLivraison.Criteria = New BinaryOperator("clv_code", clvCode)
        End If
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Dim oClientEtabli As ORDER.CLIENT_LIVRAISON
        ' Pushes pending editor values into the bound object before its fields are read.
        Me.BindingContext(XpCollLivraison).EndCurrentEdit()
        oClientEtabli = Me.BindingContext(XpCollLivraison).Current

        If oClientEtabli.clv_raisonSociale IsNot Nothing Then
            If oClientEtabli.clv_raisonSociale.Length > 0 Then
                If isNew Then
                    oClientEtabli.cli_code = oClient
                End If

                ' A client with no addresses, or whose only address is this one, has it made the
                ' main address regardless of the checkbox.
                If oClientEtabli.cli_code.CLIENT_LIVRAISONs.Count = 0 OrElse (oClientEtabli.cli_code.CLIENT_LIVRAISONs.Count = 1 AndAlso oClientEtabli.cli_code.CLIENT_LIVRAISONs.Contains(oClientEtabli)) Then
                    oClientEtabli.clv_principal = True
                Else
                    ' When this address is marked main, each of the client's other addresses has
                    ' its main flag cleared.
                    If oClientEtabli.clv_principal Then
                        Dim ot As ORDER.CLIENT_LIVRAISON = Nothing
                        For Each ot In oClientEtabli.cli_code.CLIENT_LIVRAISONs
                            If ot.clv_code = oClientEtabli.clv_code Then
                            Else
                                ot.clv_principal = False
                            End If

                        Next
                    End If

                End If


                Try
                    Try
                        Me.BindingContext(XpCollLivraison).EndCurrentEdit()
                        ' Close runs only after a successful commit; a failure is logged and the
                        ' form stays open.
                        UnitOfWork1.CommitChanges()
                        Me.Close()

                    Catch ex As Exception
                        Messaging.LogMsg(ex)

                    End Try
                Catch ex As Exception
                    Messaging.LogMsg(ex)

                End Try

            Else
                ' Shown for an empty name; the outer Else gives the same message for Nothing.
                DevExpress.XtraEditors.XtraMessageBox.Show("Le champs raison sociale est obligatoire.", "Erreur de validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Le champs raison sociale est obligatoire.", "Erreur de validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If


    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
