' Dialog that asks for the date of the document created when an order becomes an invoice (type
' 100) or an invoice becomes a credit note (type 110). On load it finds the latest date among
' invoice and credit-note headers and uses it both as the default and as the lowest date accepted.
' When the dossier's one-site-one-series flag is set, only headers of the same site count. OK
' checks the chosen date, stores it in MyDateDoc and closes the dialog. Cancel clears MyDateDoc,
' so callers read it after the dialog closes.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Public Class XInputDateDoc
    Private m_typeDoc As Integer = 0
    Private m_oEntete As ORDER.DOCENTETE = Nothing
    Private dernDate As DateTime = Nothing
    Public MyDateDoc As DateTime = Nothing

    Public Sub New(typeDoc As Integer, oEntete As ORDER.DOCENTETE)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_typeDoc = typeDoc
        m_oEntete = oEntete

    End Sub

    Private Sub XInputDateDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If m_typeDoc = 100 Then
            Me.Text = "Transfert de commande en facture"
            Me.LayoutCtlDate.Text = "Date de facture"
        End If
        If m_typeDoc = 110 Then
            Me.Text = "Transfert de facture en avoir"
            Me.LayoutCtlDate.Text = "Date de l'avoir"
        End If
        If (m_typeDoc = 100) Or (m_typeDoc = 110) Then
            Dim lstType As New ArrayList
            lstType.Add(SuiviProdEnum.TypeDoc.Facture)
            lstType.Add(SuiviProdEnum.TypeDoc.Avoir)
            Dim xpoFacture As New XPCollection(Of ORDER.DOCENTETE)(Session:=UnitOfWork1)
            xpoFacture.Criteria = New InOperator("dot_code", lstType)
            xpoFacture.Sorting.Add(New DevExpress.Xpo.SortProperty With {.PropertyName = "doe_date", .Direction = DevExpress.Xpo.DB.SortingDirection.Descending})
            ' Takes the first dossier whose dos_code is at least zero; only its
            ' one-site-one-series flag is used here.
            Dim objDossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
            If objDossier.soc_facturationUnSiteUneSouche = True Then
                If Not IsNothing(m_oEntete.doe_site) Then
                    ' Adds the site filter to the type filter with AND, matching the site key
                    ' against the header's sit_code.
                    xpoFacture.Criteria = CriteriaOperator.And(xpoFacture.Criteria, New BinaryOperator("doe_site!Key", m_oEntete.doe_site.sit_code))
                End If
            End If
            ' The collection is sorted by date, newest first, so item 0 holds the latest date.
            ' With no invoice or credit note, today's date becomes the lower bound.
            If xpoFacture.Count > 0 Then
                dernDate = xpoFacture(0).doe_date
            Else
                dernDate = Date.Now.Date
            End If
            Me.DateEdit1.EditValue = dernDate
        End If
    End Sub

    Private Sub BarBtnOk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnOk.ItemClick
        Try
            ' An empty or MinValue date falls back to the lower bound and is accepted.
            If (Not IsNothing(DateEdit1.EditValue) And DateTime.MinValue <> CDate(DateEdit1.EditValue)) Then
                ' If the last invoice is dated 15/03 and the user picks 10/03, a message is shown,
                ' the editor is reset to 15/03 and the dialog stays open. Picking 15/03 itself is
                ' accepted.
                If (CDate(DateEdit1.EditValue) < dernDate) Then
                    If (m_typeDoc = 100) Then
                        XtraMessageBox.Show("La facture ne peux pas être anti-daté. La dernière date valide est : " + dernDate.ToString("dd/MM/yyyy"), "Transfert commande en facture", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                    If (m_typeDoc = 110) Then
                        XtraMessageBox.Show("L'avoir ne peux pas être anti-daté. La dernière date valide est : " + dernDate.ToString("dd/MM/yyyy"), "Transfert facture en avoir", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                    DateEdit1.EditValue = dernDate
                    Exit Sub
                Else
                    MyDateDoc = CDate(DateEdit1.EditValue)
                End If
            Else
                DateEdit1.EditValue = dernDate
                MyDateDoc = CDate(DateEdit1.EditValue)
            End If
            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAnnuler_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Try
            ' Nothing becomes DateTime.MinValue here, which is how callers can tell the dialog was
            ' cancelled.
            MyDateDoc = Nothing
            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
