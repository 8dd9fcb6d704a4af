' Shows customer records from an XPO collection in a DevExpress grid, in one of two modes. As a
' picker, it writes the chosen cli_code into a caller's LookUpEdit and closes. As a management
' list, it opens detail forms and can delete, anonymise, export and import customers from CSV. The
' three-argument constructor sets CONSULTATION mode and a document type, which Load uses to pick
' the visible ribbon groups and a cli_type filter. Every change goes through the single
' UnitOfWork1, which the grid-settings helper also receives, and each change is committed at once.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering

Public Class XRUClient
  Dim m_new As Boolean
  Dim m_codeclient As String
  ''' <summary>
  ''' Document type from the picker constructor. Load compares it with 10, 20 and 30, and it stays 0
  ''' with the one-argument constructor.
  ''' </summary>
  Dim m_type As Int32
  ''' <summary>
  ''' Caller's editor that receives the chosen code. Only the three-argument constructor sets it, so
  ''' the picker paths depend on that constructor.
  ''' </summary>
  Dim m_txt As DevExpress.XtraEditors.LookUpEdit
  ''' <summary>
  ''' "CONSULTATION" turns the form into a picker. With the one-argument constructor it stays
  ''' Nothing, so Load and RowClick take their management branches.
  ''' </summary>
  Dim modeSaisie As String
  ''' <summary>
  ''' Grid settings helper bound to the unit of work, the ribbon sub-menu and the grid. Both
  ''' constructors create it, Load applies its defaults, and Disposed releases it.
  ''' </summary>
  Dim oParametreur As parametreurGrille

#Region "Constructeur"
  ''' <summary>
  ''' Reloads on every activation, so customers committed elsewhere, such as from detail forms
  ''' opened here, appear when the user comes back.
  ''' </summary>
  Private Sub XRUClient_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
    XpCollClient.Reload()
  End Sub
  ''' <summary>
  ''' Picker constructor: keeps the target editor and forces CONSULTATION mode together with the
  ''' given document type.
  ''' </summary>
  Public Sub New(ByVal CodeClient As String, ByVal TypeDoc As Int32, ByRef Lkp As LookUpEdit)
    InitializeComponent()
    m_txt = Lkp
    m_codeclient = CodeClient
    modeSaisie = "CONSULTATION"
    m_type = TypeDoc
    ' Created after InitializeComponent because it takes designer components (unit of work, bar
    ' item, grid view, image collection) that exist only from that point.
    oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubParam, GrvwClient, SvgImageCollection1)

  End Sub
  ''' <summary>
  ''' Management constructor: modeSaisie and m_type keep Nothing and 0, so Load shows groups 1 and 3
  ''' and sets no cli_type filter.
  ''' </summary>
  Public Sub New(ByVal CodeClient As String)
    InitializeComponent()
    m_codeclient = CodeClient
    oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubParam, GrvwClient, SvgImageCollection1)
  End Sub

#End Region

#Region "Disposed"
  ''' <summary>
  ''' Releases the settings helper, clears the field, then forces a garbage collection.
  ''' </summary>
  Private Sub XRUClient_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    oParametreur.Dispose()
    oParametreur = Nothing
    GC.Collect()
  End Sub

#End Region

#Region "Event"
  Private Sub XRUClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Ralnono.skin.GridView.GridFilterReadOnly(GrvwClient, UnitOfWork1)
    Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
    ' Example: New(code, 20, lkp) gives CONSULTATION and type 20, so only group 2 is shown and the
    ' list holds rows whose cli_type is CLIENT; type 10 would keep only FOURNISSEUR rows.
    If modeSaisie = "CONSULTATION" And m_type = 10 Then
      RibbonGrpe2.Visible = True
      RibbonGrpe1.Visible = False
      RibbonGrpe3.Visible = False
      XpCollClient.Criteria = New BinaryOperator("cli_type", "FOURNISSEUR")
    ElseIf modeSaisie = "CONSULTATION" And (m_type = 20 Or m_type = 30) Then
      RibbonGrpe2.Visible = True
      RibbonGrpe1.Visible = False
      RibbonGrpe3.Visible = False
      XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
    Else
      RibbonGrpe1.Visible = True
      RibbonGrpe3.Visible = True
      RibbonGrpe2.Visible = False
    End If

    ' Default grid settings are applied last, after ribbon visibility and the collection criteria
    ' are set.
    oParametreur.appliquerParamDefaut()
  End Sub

  Private Sub GrvwClient_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvwClient.RowClick
    ' Double-clicks are ignored while the auto-filter row has the focus; the test uses the
    ' focused row, not the clicked one.
    If modeSaisie = "CONSULTATION" Then
      If Not (GrvwClient.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle) Then
        If e.Clicks = 2 Then
          ' Picker mode: a double-click hands the focused code back to the caller's editor and
          ' closes the form.
          m_txt.EditValue = GrvwClient.GetFocusedRowCellValue("cli_code").ToString()
          Me.Close()
        End If
      End If
    Else
      If Not (GrvwClient.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle) Then
        If e.Clicks = 2 Then
          ' Management mode: opens the customer's detail form as a child of this form's MDI
          ' parent, between showing and closing a wait indicator; the Tag labels it with the code.
          Ralnono.Core.waitForm.ShowWait(Me)
          Dim Cli As New XRUClientFiche(GrvwClient.GetFocusedRowCellValue("cli_code").ToString, "CLIENT")
          Cli.Tag = "Client " & GrvwClient.GetFocusedRowCellValue("cli_code").ToString
          Cli.MdiParent = MdiParent
          Cli.Show()
          Ralnono.Core.waitForm.CloseWait(Me)


        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Takes the object from the binding context's current position, not from e.Row. Only a row with
  ''' a code triggers a commit, and that commit saves everything pending in UnitOfWork1. A failed
  ''' commit is only logged, and its changes stay pending.
  ''' </summary>
  Private Sub GrvwClient_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvwClient.ValidateRow
    Dim obj As ORDER.CLIENT = CType(TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current, ORDER.CLIENT)
    If Not String.IsNullOrEmpty(obj.cli_code) Then
      Try
        UnitOfWork1.CommitChanges()
      Catch ex As Exception
        Ralnono.Core.Messaging.LogMsg(ex)
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Only the Remove button is handled here; the other navigator buttons keep their default
  ''' behaviour.
  ''' </summary>
  Private Sub GrdCtlClient_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlClient.EmbeddedNavigator.ButtonClick
    ' Ensures the currency manager's Current is read only when the list has rows.
    If XpCollClient.Count > 0 Then
      Dim obj As ORDER.CLIENT = CType(TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current, ORDER.CLIENT)
      If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
        If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer ce client?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          obj.Delete()
          ' Marks the event handled after either answer, so the grid never removes the row itself;
          ' deletion happens only through obj.Delete and the commit.
          e.Handled = True


          Try
            UnitOfWork1.CommitChanges()

          Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
          End Try
        Else
          e.Handled = True
        End If

      End If
    End If
  End Sub
#End Region

#Region "RepositoryItemHyperLinkEdit"
  ''' <summary>
  ''' A press on any cell whose editor is a hyperlink editor starts the shell's handler for a
  ''' "mailto:" URI built from the cell value. A Nothing value does nothing, and start failures are
  ''' ignored.
  ''' </summary>
  Private Sub GrvwClient_MouseDown(sender As Object, e As MouseEventArgs) Handles GrvwClient.MouseDown
    Dim info As GridHitInfo = CType(sender, GridView).CalcHitInfo(New Point(e.X, e.Y))
    If info.InRowCell AndAlso TypeOf info.Column.ColumnEdit Is RepositoryItemHyperLinkEdit Then
      Dim processMail As New Process()
      Dim value As Object = CType(sender, GridView).GetRowCellValue(info.RowHandle, info.Column)
      If IsNothing(value) Then
        Return
      End If
      processMail.StartInfo.FileName = "mailto:" + value.ToString()
      processMail.StartInfo.Verb = "open"
      processMail.StartInfo.WindowStyle = ProcessWindowStyle.Normal
      Try
        processMail.Start()
      Catch
      End Try
    End If
  End Sub
#End Region

#Region "Barre de menus"
  ''' <summary>
  ''' Asks for the next automatic customer number and checks a lock keyed by the CLIENT document
  ''' value plus that number. Only if both succeed does it open an empty detail form; the number is
  ''' not passed to the form.
  ''' </summary>
  Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
    Dim smsg As String = ""
    Try
      smsg = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, Ralnono.Core.Generic.enumCodeDOC.CLIENT) ' On rechoppe le numero de piece
      If (Not String.IsNullOrEmpty(smsg)) Then
        If Ralnono.Core.Verrouillage.CheckVerrou(CStr(Ralnono.Core.Generic.enumCodeDOC.CLIENT) & "_" & smsg) Then
          Ralnono.Core.waitForm.ShowWait(Me)
          Dim Cli As New XRUClientFiche("", "CLIENT")
          Cli.MdiParent = MdiParent
          Cli.Show()
          Ralnono.Core.waitForm.CloseWait(Me)
        End If
      End If
    Catch ex As Exception
      ' Closes the wait indicator on failure too, so it is not left open when an exception comes
      ' from the form or the numbering.
      Ralnono.Core.waitForm.CloseWait(Me)
      Ralnono.Core.Messaging.LogMsg(ex)

    End Try

  End Sub

  Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
    Dim s As String
    ' Does nothing when no row is focused or the focused row has no code.
    If IsNothing(GrvwClient.GetFocusedRowCellValue("cli_code")) Then Return
    s = GrvwClient.GetFocusedRowCellValue("cli_code").ToString
    Dim oClient As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", s))
    If XtraMessageBox.Show("Voulez-vous supprimer le client " & oClient.cli_facintitule & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
      ' Any DOCENTETE whose doe_tiers equals the code blocks the deletion; the message quotes the
      ' piece number of the first one found.
      Dim xCol As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
      xCol.Criteria = New BinaryOperator("doe_tiers", s)
      If xCol.Count > 0 Then
        XtraMessageBox.Show("Suppression impossible:" & Chr(13) & Chr(10) & "Le client est utilisé dans au moins une commande " & $"({xCol(0).doe_piece})", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Else
        Try
          ' Delivery, SMS and payment-model rows for this customer are deleted before the
          ' customer, all in one commit. If it throws, nothing is deleted: the pending deletions
          ' are dropped and the error is logged and shown.
          Dim xcolliv As New XPCollection(Of ORDER.CLIENT_LIVRAISON)(UnitOfWork1)
          ' "cli_code!Key" compares the key of the referenced customer object with the code.
          xcolliv.Criteria = New BinaryOperator("cli_code!Key", oClient.cli_code)
          If xcolliv.Count > 0 Then
            UnitOfWork1.Delete(xcolliv)
            UnitOfWork1.PurgeDeletedObjects()
          End If
          xcolliv.Dispose()

          Dim xcolsms As New XPCollection(Of ORDER.SMSLIGNE)(UnitOfWork1)
          xcolsms.Criteria = New BinaryOperator("cli_code!Key", oClient.cli_code)
          If xcolsms.Count > 0 Then
            UnitOfWork1.Delete(xcolsms)
            UnitOfWork1.PurgeDeletedObjects()
          End If
          xcolsms.Dispose()

          Dim xcolreg As New XPCollection(Of ORDER.CLIENT_MODELE_REGLEMENT)(UnitOfWork1)
          xcolreg.Criteria = New BinaryOperator("cli_code!Key", oClient.cli_code)
          If xcolreg.Count > 0 Then
            UnitOfWork1.Delete(xcolreg)
            UnitOfWork1.PurgeDeletedObjects()
          End If
          xcolreg.Dispose()

          UnitOfWork1.Delete(oClient)
          UnitOfWork1.PurgeDeletedObjects()
          UnitOfWork1.CommitChanges()
        Catch ex As Exception
          UnitOfWork1.RollbackTransaction()
          Ralnono.Core.Messaging.LogMsg(ex)
        End Try
      End If
    End If
  End Sub

  ''' <summary>
  ''' Picker confirmation: same result as a double-click, but without the auto-filter-row check.
  ''' </summary>
  Private Sub BarBtnOk_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnOk.ItemClick
    If IsNothing(GrvwClient.GetFocusedRowCellValue("cli_code")) Then Return
    m_txt.EditValue = GrvwClient.GetFocusedRowCellValue("cli_code").ToString()
    Me.Close()
  End Sub

  Private Sub BarBtnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnExport.ItemClick
    ' Export goes through the shared grid helper with the default file name ListeClient.xls.
    Ralnono.skin.GridView.exporterGrid(UnitOfWork1, GrdCtlClient, "ListeClient.xls")
  End Sub

  Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
    Me.Close()
  End Sub
#End Region

#Region "Droit à l'oubli"
  ''' <summary>
  ''' Anonymisation itself happens in the entity's RgpdDroitALOubli, using this unit of work.
  ''' </summary>
  Private Sub BarButtonRGPD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonRGPD.ItemClick
    If IsNothing(GrvwClient.GetFocusedRowCellValue("cli_code")) Then Return
    If Ralnono.Core.Messaging.ShowQuestionMsg("Voulez-vous supprimer les informations de " & GrvwClient.GetFocusedRowCellValue("cli_facintitule").ToString & " ?", "DROIT A L'OUBLI") = Windows.Forms.DialogResult.Yes Then
      Dim Client As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", GrvwClient.GetFocusedRowCellValue("cli_code")))
      If Not IsNothing(Client) Then
        Client.RgpdDroitALOubli(UnitOfWork1)
        ' Reloads the object, then the list, so the grid shows the values now held in the data
        ' store rather than cached ones.
        Client.Reload()
        XpCollClient.Reload()
      End If
    End If

  End Sub
#End Region

#Region "importer"
  Private Sub BarBtnImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnImport.ItemClick
    importerClient()
  End Sub
  ''' <summary>
  ''' Reads a semicolon-separated file line by line and skips the first line. Each row with at least
  ''' two fields either updates the customer with that code or creates one with type CLIENT. Only
  ''' non-empty columns are written, so blank cells keep an existing customer's values. Each row is
  ''' committed on its own, so rows already committed stay saved if a later one fails.
  ''' </summary>
  Private Sub importerClient()
    Dim oClient As ORDER.CLIENT
    Dim s As String = ""
    Dim dos As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(Criteria:=New BinaryOperator("dos_code", 1))
    If Not IsNothing(dos) Then
      s = dos.soc_prefixeClient
    End If

    Dim dt As Date
    ' Zero-based index of the line just read; 0 is the header. Error messages quote it, so the
    ' third physical line is reported as "ligne 2".
    Dim Lec As Int32 = 0
    Dim dir As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    Dim OccursErreurs As String = ""
    Dim open As New OpenFileDialog()
    With open
      .InitialDirectory = dir
      .Title = "Choisir un fichier"
      .Filter = "Fichier CSV(*.csv)|*.csv"
      .Multiselect = False
      .CheckFileExists = True
      .ValidateNames = True
      .AddExtension = True
    End With
    Dim strLine As String
    Dim objReader As IO.StreamReader
    XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " _
                        & vbCrLf & vbCrLf & "colonne 1: CodeClient" _
                        & vbCrLf & "colonne 2: NomClient" _
                        & vbCrLf & "colonne 3: Adresse1" _
                        & vbCrLf & "colonne 4: Adresse2" _
                        & vbCrLf & "colonne 5: Code postal " _
                        & vbCrLf & "colonne 6: Ville" _
                        & vbCrLf & "colonne 7: TypeClient (Particulier/Professionnel)" _
                        & vbCrLf & "colonne 8: Interlocuteur" _
                        & vbCrLf & "colonne 9: Téléphone" _
                        & vbCrLf & "colonne 10: Portable" _
                        & vbCrLf & "colonne 11: Email" _
                        & vbCrLf & "colonne 12: DateNaissance" _
                        & vbCrLf & vbCrLf & "La première ligne est ignorée (considérée comme l'entête des colonnes)." _
                        , "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

    If open.ShowDialog() = DialogResult.OK Then
      If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Me.Cursor = Cursors.WaitCursor
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        dir = Ralnono.Core.Fichier.getRepertoire(open.FileName)
        Try
          objReader = New IO.StreamReader(open.FileName)
          strLine = objReader.ReadLine()
          Do While Not strLine Is Nothing
            If Lec <> 0 Then
              Debug.Print(strLine)
              ' No quote handling: a semicolon inside a value shifts every following column by
              ' one.
              Dim tempo = strLine.Split(";"c)
              ' Rows with fewer than two fields are skipped without being reported.
              If tempo.Length >= 2 Then
                If Not String.IsNullOrEmpty(tempo(0)) Then
                  oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", Ralnono.Core.Chaine.tronquer(tempo(0), 30)))
                  If IsNothing(oClient) Then
                    oClient = New ORDER.CLIENT(UnitOfWork1)
                    oClient.cli_code = Ralnono.Core.Chaine.tronquer(tempo(0), 30)
                    oClient.cli_type = "CLIENT"
                  End If
                Else
                  ' An empty code column gets the next automatic customer number instead.
                  oClient = New ORDER.CLIENT(UnitOfWork1)
                  oClient.cli_code = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, Ralnono.Core.Generic.enumCodeDOC.CLIENT)
                  oClient.cli_type = "CLIENT"
                End If
                ' A customer name is required. Without it the row is rolled back and reported,
                ' which drops the created or modified object.
                If Not String.IsNullOrEmpty(tempo(1)) Then
                  oClient.cli_facintitule = Ralnono.Core.Chaine.tronquer(tempo(1), 50)
                  If tempo.Length > 2 Then
                    If Not String.IsNullOrEmpty(tempo(2)) Then
                      oClient.cli_facadresse1 = Ralnono.Core.Chaine.tronquer(tempo(2), 50)
                    End If
                  End If
                  If tempo.Length > 3 Then
                    If Not String.IsNullOrEmpty(tempo(3)) Then
                      oClient.cli_facadresse2 = Ralnono.Core.Chaine.tronquer(tempo(3), 50)
                    End If
                  End If
                  If tempo.Length > 4 Then
                    If Not String.IsNullOrEmpty(tempo(4)) Then
                      oClient.cli_faccodepostal = Ralnono.Core.Chaine.tronquer(tempo(4), 10)
                    End If
                  End If
                  If tempo.Length > 5 Then
                    If Not String.IsNullOrEmpty(tempo(5)) Then
                      oClient.cli_facville = Ralnono.Core.Chaine.tronquer(tempo(5), 50)
                    End If

                  End If
                  If tempo.Length > 6 Then
                    If Not String.IsNullOrEmpty(tempo(6)) Then
                      ' Finds the type whose label contains the lowered cell text, ignoring case:
                      ' "pro" would match a label containing "Professionnel". When several labels
                      ' match, FindObject returns just one, and no match leaves the type
                      ' unchanged.
                      Dim clientyp As ORDER.CLIENT_TYPE = UnitOfWork1.FindObject(Of ORDER.CLIENT_TYPE)(CriteriaOperator.Parse("contains(lower(clit_libelle), ?)", tempo(6).ToLower))
                      If Not (IsNothing(clientyp)) Then
                        oClient.clit_code = clientyp
                      End If
                    End If
                  End If
                  If tempo.Length > 7 Then
                    If Not String.IsNullOrEmpty(tempo(7)) Then
                      oClient.cli_interlocuteur = Ralnono.Core.Chaine.tronquer(tempo(7), 100)
                    End If
                  End If
                  If tempo.Length > 8 Then
                    If Not String.IsNullOrEmpty(tempo(8)) Then
                      oClient.cli_telephone = Ralnono.Core.Chaine.tronquer(tempo(8), 20)
                    End If
                  End If
                  If tempo.Length > 9 Then
                    If Not String.IsNullOrEmpty(tempo(9)) Then
                      oClient.cli_portable = Ralnono.Core.Chaine.tronquer(tempo(9), 20)
                    End If
                  End If
                  If tempo.Length > 10 Then
                    If Not String.IsNullOrEmpty(tempo(10)) Then
                      oClient.cli_email = Ralnono.Core.Chaine.tronquer(tempo(10), 100)
                    End If
                  End If
                  If tempo.Length > 11 Then
                    If Not String.IsNullOrEmpty(tempo(11)) Then
                      ' Date.TryParse uses the current culture; text it cannot parse leaves the
                      ' birth date unchanged.
                      If Date.TryParse(tempo(11), dt) Then
                        oClient.cli_dateNaissance = dt
                      End If
                    End If
                  End If

                  ' A failed commit logs the error, records the line and ends the whole import
                  ' through Exit Do. Earlier rows stay committed and later rows are not read.
                  Try
                    UnitOfWork1.CommitChanges()
                  Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                    OccursErreurs &= vbTab & " -" & $"ligne {Lec} : La validation du client en base n'a pas pu être effectuée." & vbCrLf
                    Exit Do
                  End Try
                Else
                  UnitOfWork1.RollbackTransaction()
                  OccursErreurs &= vbTab & " -" & $"ligne {Lec} :  nom client absent" & vbCrLf
                End If
              End If
            End If
            ' The counter advances after every line, including skipped ones, so reported numbers
            ' follow file position.
            strLine = objReader.ReadLine()
            Lec += 1
          Loop
          objReader.Close()
          open.Dispose()

        Catch ex As Exception
          ' An exception while reading or building a row ends the loop here; it is logged but not
          ' added to the error list.
          Ralnono.Core.Messaging.LogMsg(ex)
        End Try
        ' After the reload, the filter is forced to CLIENT, even in management mode where Load set
        ' none.
        XpCollClient.Reload()
        XpCollClient.Criteria = New BinaryOperator("cli_type", "CLIENT")
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Me.Cursor = Cursors.Default
        ' A summary is shown only when at least one line was reported.
        If Not String.IsNullOrEmpty(OccursErreurs) Then
          XtraMessageBox.Show("Lignes non importées :" & vbCrLf & OccursErreurs, "Import des clients", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


      End If
    End If
  End Sub


#End Region

End Class
