' Edits the single dossier record (dos_code 1) through a data layout bound to UnitOfWork1, and
' offers bulk maintenance passes over document lines, articles, article units and clients. Every
' pass uses the same UnitOfWork1 and commits after each object. Saving compares the type text with
' the value stored in m_type when the form loaded. Only if the two differ does it retype
' "STANDARD" articles and article units through getMajType, and only then does it commit the
' form's own edits and close. The file and folder pickers just copy a chosen path into their text
' fields.
Imports System.Data.SqlClient
Imports ZenvaLin.Ralnono
Imports ZenvaLin.ORDER
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler.Internal

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout

Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.IO

Imports System.Security.Authentication
Imports Newtonsoft.Json
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.ButtonsPanelControl

Partial Public Class Xdossier
  Inherits DevExpress.XtraEditors.XtraForm

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub Xdossier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Ralnono.skin.DataLayout.initControl(Me.DataLayoutControl2, Me.UnitOfWork1)

    'Collection des modèles de doc
    With Me.XpCollDossier
      ' Limits the bound collection to the dossier with code 1; getMajType looks up its DOSSIER
      ' with the same criterion.
      .Criteria = New BinaryOperator("dos_code", 1)
    End With

    'type 
    m_type = Me.soc_typeTextEdit.Text

    Me.TabAnalyse.SelectedTabPageIndex = 0
  End Sub

#Region "Button Sauv / Quit"
  Private Sub SplValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplValider.Click
    Try

      ' The retyping runs only when the type was edited since load, and its Boolean result is
      ' ignored. getMajType commits on its own, then the next commit saves the rest of the form.
      If m_type <> Me.soc_typeTextEdit.Text Then
        getMajType(Me.soc_typeTextEdit.Text)
      End If

      ' If this commit or the retyping throws, the error is logged and the form stays open, so the
      ' user can retry or cancel.
      Me.UnitOfWork1.CommitChanges()
      Me.Close()


    Catch ex As System.Exception
      Ralnono.Core.Messaging.LogMsg(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Closes without calling CommitChanges, so this handler saves none of the pending edits.
  ''' </summary>
  Private Sub SplAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplAnnuler.Click
    Try
      Me.Close()

    Catch ex As System.Exception
      Ralnono.Core.Messaging.LogMsg(ex)
    End Try
  End Sub
#End Region

  ''' <summary>
  ''' Recomputes the signed quantity and weight of every document line, since the collection has no
  ''' criteria. Invoices keep a positive sign, while deliveries and every other type are negated.
  ''' For example, a delivery line of quantity 5 and weight 2.5 gets -5 and -2.5, and an invoice
  ''' line gets 5 and 2.5.
  ''' </summary>
  Private Sub SplRecalculLignes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplRecalculLignes.Click
    Dim oCollDOCLIGNEs As XPCollection(Of DOCLIGNE)
    oCollDOCLIGNEs = New XPCollection(Of DOCLIGNE)(Me.UnitOfWork1)
    Dim intsigne As Integer = 1

    For Each oDocligne As DOCLIGNE In oCollDOCLIGNEs
      Select Case oDocligne.doe_type
        Case TypeDoc.LIVRAISON
          intsigne = -1
        Case TypeDoc.FACTURE
          intsigne = 1
        Case Else
          intsigne = -1

      End Select

      oDocligne.dol_quantitesigne = oDocligne.dol_quantite * intsigne
      oDocligne.dol_poidssigne = oDocligne.dol_qtepoids * intsigne

      ' Commits after each line, with no Try block. An exception stops the pass, leaves the lines
      ' already processed saved and propagates to the caller.
      Me.UnitOfWork1.CommitChanges()

    Next oDocligne
    oCollDOCLIGNEs.Dispose()
    MsgBox("Fin du traitement.")
  End Sub

  ''' <summary>
  ''' Retypes every "STANDARD" article and article unit to the current type text. Unlike getMajType,
  ''' it does not reject an empty type and does not set soc_typeAppliquer.
  ''' </summary>
  Private Sub Spl_Maj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_Maj.Click
    Dim oXPColl As XPCollection(Of ARTICLE)
    oXPColl = New XPCollection(Of ARTICLE)(Me.UnitOfWork1)

    Dim oArtUnitColl As XPCollection(Of ARTICLE_UNITE)
    oArtUnitColl = New XPCollection(Of ARTICLE_UNITE)(Me.UnitOfWork1)

    Dim strType = Me.soc_typeTextEdit.Text

    For Each oArt As ARTICLE In oXPColl
      If oArt.art_type = "STANDARD" Then oArt.art_type = strType
      Me.UnitOfWork1.CommitChanges()
    Next oArt
    oXPColl.Dispose()

    For Each oArt As ARTICLE_UNITE In oArtUnitColl
      If oArt.art_type = "STANDARD" Then oArt.art_type = strType
      Me.UnitOfWork1.CommitChanges()
    Next oArt
    oArtUnitColl.Dispose()

  End Sub

  ''' <summary>
  ''' Clients typed "FOURNISSEUR" are left untouched by the empty branch. Every other client,
  ''' including one with an empty type, becomes "CLIENT".
  ''' </summary>
  Private Sub Spl_MajTypeClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_MajTypeClient.Click
    Dim oClientColl As XPCollection(Of CLIENT)
    oClientColl = New XPCollection(Of CLIENT)(Me.UnitOfWork1)

    For Each oClient As CLIENT In oClientColl
      If oClient.cli_type = "FOURNISSEUR" Then
      Else
        oClient.cli_type = "CLIENT"
      End If

      Me.UnitOfWork1.CommitChanges()
    Next oClient
    oClientColl.Dispose()
    MsgBox("Fin du traitment.")
  End Sub

  Private Sub Spl_MajNiveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_MajNiveau.Click
    Dim oColldOCLIGNEs As XPCollection(Of DOCLIGNE)
    oColldOCLIGNEs = New XPCollection(Of DOCLIGNE)(Me.UnitOfWork1)

    For Each oLig As DOCLIGNE In oColldOCLIGNEs
      If oLig.dol_niveaucomposant = 0 Then
        oLig.dol_niveaucomposant = 0
      End If

      If oLig.dol_codeligne_compose = 0 Then
        oLig.dol_codeligne_compose = 0
      End If

      Me.UnitOfWork1.CommitChanges()
    Next oLig
    oColldOCLIGNEs.Dispose()
  End Sub

#Region "SELECT FILE"
  ''' <summary>
  ''' The chosen file is opened only to check that it can be read, and it is closed in Finally. Only
  ''' its path is kept in the text field.
  ''' </summary>
  Private Sub TxtCheminImage_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtCheminImage.ButtonClick
    Dim myStream As System.IO.Stream = Nothing


    Dim oOpenfileDialog = New OpenFileDialog
    Dim oFolderNameDialog = New FolderBrowserDialog


    oOpenfileDialog.InitialDirectory = "c:\"
    oOpenfileDialog.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"
    oOpenfileDialog.FilterIndex = 2
    oOpenfileDialog.RestoreDirectory = True

    If oOpenfileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      Try
        myStream = oOpenfileDialog.OpenFile()
        If (myStream IsNot Nothing) Then
          TxtCheminImage.Text = oOpenfileDialog.FileName

        End If
      Catch Ex As Exception
        MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
      Finally
        ' Check this again, since we need to make sure we didn't throw an exception on open.
        If (myStream IsNot Nothing) Then
          myStream.Close()
        End If
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Works the same way as the image picker, but for label templates with the .lbx extension.
  ''' </summary>
  Private Sub TextCheminEtiquette_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextCheminEtiquette.ButtonClick
    Dim myStream As System.IO.Stream = Nothing
    Dim oOpenfileDialog = New OpenFileDialog
    Dim oFolderNameDialog = New FolderBrowserDialog

    oOpenfileDialog.InitialDirectory = "c:\"
    oOpenfileDialog.Filter = " Template (*.lbx)|*.lbx"
    oOpenfileDialog.FilterIndex = 2
    oOpenfileDialog.RestoreDirectory = True


    If oOpenfileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      Try
        myStream = oOpenfileDialog.OpenFile()
        If (myStream IsNot Nothing) Then
          TextCheminEtiquette.Text = oOpenfileDialog.FileName
        End If
      Catch Ex As Exception
        MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
      Finally
        ' Check this again, since we need to make sure we didn't throw an exception on open.
        If (myStream IsNot Nothing) Then
          myStream.Close()
        End If
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Blocks punctuation one keystroke at a time and warns the user. Text pasted into the field does
  ''' not raise KeyPress, so this handler does not check it.
  ''' </summary>
  Private Sub soc_nomSMSTextEdit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles soc_nomSMSTextEdit.KeyPress
    If Char.IsPunctuation(e.KeyChar) Then
      XtraMessageBox.Show("Les signes de ponctuation sont interdits dans le Titre du SMS. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Information)
      e.Handled = True
    End If
  End Sub

  Private Sub TxtRepertoireSauv_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TxtRepertoireSauv.ButtonClick
    Dim oFolderNameDialog As New FolderBrowserDialog

    Try
      If oFolderNameDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Dim dirName As String = oFolderNameDialog.SelectedPath
        ' Adds a trailing backslash so that later code can append a file name directly. For
        ' example, choosing C:\Sauv stores C:\Sauv\.
        TxtRepertoireSauv.Text = dirName + "\"
      End If
    Catch Ex As Exception
      MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
    End Try
  End Sub
#End Region

  ''' <summary>
  ''' Returns False without changing anything when the type text is empty, and False after logging
  ''' when an exception occurs. Otherwise it returns True, even when no record had the "STANDARD"
  ''' type. The wait form is closed on every exit path.
  ''' </summary>
  Private Function getMajType(ByVal type As String) As Boolean
    Dim oArtColl As XPCollection(Of ARTICLE)
    oArtColl = New XPCollection(Of ARTICLE)(Me.UnitOfWork1)
    Dim oArtUnitColl As XPCollection(Of ARTICLE_UNITE)
    oArtUnitColl = New XPCollection(Of ARTICLE_UNITE)(Me.UnitOfWork1)

    Try
      Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
      ' If no dossier with code 1 exists, oSoc is Nothing. Setting soc_typeAppliquer then throws,
      ' which leads to the Catch block, but the articles already committed stay changed.
      Dim oSoc = Me.UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))

      ' Overwrites the argument with the current text-box value, so the caller's argument has no
      ' effect.
      type = Me.soc_typeTextEdit.Text

      If String.IsNullOrEmpty(type) Then
        Ralnono.Core.waitForm.CloseWait(Me)
        Return False
      End If

      'ARTICLE
      oArtColl.Criteria = New BinaryOperator("art_type", "STANDARD")
      ' Reading Count loads only the filtered "STANDARD" rows. soc_typeAppliquer is set only when
      ' at least one row matched.
      If oArtColl.Count > 0 Then
        For Each oArt As ARTICLE In oArtColl
          oArt.art_type = type
          Me.UnitOfWork1.CommitChanges()
        Next oArt
        oSoc.soc_typeAppliquer = True
        Me.UnitOfWork1.CommitChanges()
        oArtColl.Dispose()
      End If

      'ARTICLE UNITE
      oArtUnitColl.Criteria = New BinaryOperator("art_type", "STANDARD")
      ' Uses the same pattern as for articles. The dossier flag is set again, which is harmless if
      ' the article block already set it.
      If oArtUnitColl.Count > 0 Then
        For Each oArtU As ARTICLE_UNITE In oArtUnitColl
          oArtU.art_type = type
          Me.UnitOfWork1.CommitChanges()
        Next oArtU
        oSoc.soc_typeAppliquer = True
        Me.UnitOfWork1.CommitChanges()
        oArtUnitColl.Dispose()
      End If

      Ralnono.Core.waitForm.CloseWait(Me)
      Return True

    Catch ex As Exception
      Ralnono.Core.waitForm.CloseWait(Me)
      Ralnono.Core.Messaging.LogMsg(ex)
      Return False

    End Try
  End Function
End Class
