' Applies the application's standard look and behaviour to DevExpress grid views and exports them
' to Excel. GridFilter and GridFilterReadOnly each set a full configuration inside
' BeginUpdate/EndUpdate and name the columns through nomcolonne. GridNoFilter and
' GridNoFilterReadonly call one of them first and then turn the filter row and find panel back
' off, so the order of calls matters. The navigator helpers rely on the shared image collection
' GlobCollImg, which initGlobCollImg fills. ExportExcel asks the user for a path, while
' exporterGrid writes straight to My Documents and opens the file.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns

Namespace Ralnono.skin
    Public Class GridView

        ''' <summary>
        ''' Replaces GlobCollImg with a new collection that holds one image, the delete icon, at
        ''' index 0; InitImgEmbeddedNavigator depends on that index, so this must run first.
        ''' </summary>
        Public Shared Sub initGlobCollImg()
            GlobCollImg = New SvgImageCollection
            GlobCollImg.Add(My.Resources.actions_deletecircled)
        End Sub

        ''' <summary>
        ''' Of the buttons listed, only Remove stays visible, drawn with image 0 of GlobCollImg.
        ''' </summary>
        Public Shared Sub InitImgEmbeddedNavigator(ByRef mygrd As DevExpress.XtraGrid.Views.Grid.GridView)
            mygrd.GridControl.EmbeddedNavigator.Buttons.ImageList = GlobCollImg
            mygrd.GridControl.EmbeddedNavigator.Buttons.Remove.ImageIndex = 0
            mygrd.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.First.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.Last.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.Next.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.Prev.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
            mygrd.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        End Sub

        Public Shared Sub GridNoFilterReadonly(ByRef mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)
            ' The full read-only setup runs first, and the lines below override its filter row,
            ' custom filter dialog and find panel settings; reversing the order would lose these
            ' overrides.
            GridFilterReadOnly(mygrd, uow1)
            mygrd.OptionsView.ShowAutoFilterRow = False
            mygrd.OptionsFilter.UseNewCustomFilterDialog = False
            mygrd.OptionsFind.AlwaysVisible = False
        End Sub
        Public Shared Sub GridFilterReadOnly(ByRef mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)
            ' BeginUpdate defers redrawing until the closing EndUpdate, so the many option changes
            ' are applied in one refresh.
            mygrd.BeginUpdate()
            ' In touch mode rows are 30 high here, against 50 in GridFilter; otherwise both use
            ' CstRowHeight.
            If GlobTactile Then
                mygrd.RowHeight = 30
            Else
                mygrd.RowHeight = CstRowHeight
            End If
            mygrd.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            mygrd.OptionsView.NewItemRowPosition = NewItemRowPosition.None
            mygrd.OptionsFind.FindNullPrompt = "Saisir votre recherche..."
            mygrd.OptionsSelection.EnableAppearanceFocusedRow = True
            mygrd.OptionsView.ShowAutoFilterRow = True
            mygrd.OptionsView.ShowGroupPanel = False

            ' Editing is switched off and the focused cell is not highlighted while the focused
            ' row still is, so the grid behaves as a row-selection list.
            mygrd.OptionsBehavior.Editable = False
            mygrd.OptionsSelection.EnableAppearanceFocusedCell = False
            mygrd.OptionsView.ShowFooter = True
            mygrd.OptionsFilter.UseNewCustomFilterDialog = True

            mygrd.OptionsFind.AlwaysVisible = True
            mygrd.OptionsDetail.EnableMasterViewMode = False

            mygrd.OptionsPrint.PrintFilterInfo = True
            mygrd.OptionsPrint.AutoWidth = False

            mygrd.OptionsMenu.ShowGroupSummaryEditorItem = True

            nomcolonne(mygrd, uow1)

            mygrd.GridControl.UseEmbeddedNavigator = False
            mygrd.OptionsLayout.StoreFormatRules = True
            mygrd.OptionsMenu.ShowConditionalFormattingItem = True

            mygrd.EndUpdate()
        End Sub
        Public Shared Sub GridNoFilter(ByRef mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)
            ' As in GridNoFilterReadonly, GridFilter must run before these overrides.
            GridFilter(mygrd, uow1)
            mygrd.OptionsView.ShowAutoFilterRow = False
            mygrd.OptionsFilter.UseNewCustomFilterDialog = True
            mygrd.OptionsFind.AlwaysVisible = False
        End Sub
        ''' <summary>
        ''' Works on a GridControl rather than a view and hides every listed button, including
        ''' Remove, which InitImgEmbeddedNavigator keeps.
        ''' </summary>
        Public Shared Sub GridNoButton(ByRef mygrd As GridControl)
            mygrd.EmbeddedNavigator.Buttons.Append.Visible = False
            mygrd.EmbeddedNavigator.Buttons.Remove.Visible = False
            mygrd.EmbeddedNavigator.Buttons.First.Visible = False
            mygrd.EmbeddedNavigator.Buttons.Last.Visible = False
            mygrd.EmbeddedNavigator.Buttons.Next.Visible = False
            mygrd.EmbeddedNavigator.Buttons.NextPage.Visible = False
            mygrd.EmbeddedNavigator.Buttons.Prev.Visible = False
            mygrd.EmbeddedNavigator.Buttons.PrevPage.Visible = False
            mygrd.EmbeddedNavigator.Buttons.Edit.Visible = False
            mygrd.EmbeddedNavigator.Buttons.EndEdit.Visible = False
            mygrd.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        End Sub

        Public Shared Sub GridFilter(ByRef mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)

            mygrd.BeginUpdate()
            If GlobTactile Then
                mygrd.RowHeight = 50
            Else
                mygrd.RowHeight = CstRowHeight
            End If
            mygrd.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            ' New rows are entered at the bottom here, whereas AdvBandGridView.BandedGridFilter
            ' puts the new-item row at the top.
            mygrd.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
            mygrd.NewItemRowText = "[Ajouter un enregistrement]"
            mygrd.OptionsFind.FindNullPrompt = "Saisir votre recherche..."
            mygrd.OptionsView.EnableAppearanceOddRow = False
            mygrd.OptionsView.ShowAutoFilterRow = True
            mygrd.OptionsView.ShowGroupPanel = False
            mygrd.OptionsBehavior.Editable = True
            mygrd.OptionsFilter.UseNewCustomFilterDialog = True
            mygrd.OptionsDetail.EnableMasterViewMode = False

            mygrd.Appearance.FocusedCell.BackColor = Color.LemonChiffon

            nomcolonne(mygrd, uow1)

            mygrd.GridControl.UseEmbeddedNavigator = True
            mygrd.OptionsView.ShowFooter = False

            mygrd.OptionsLayout.StoreFormatRules = True
            mygrd.OptionsMenu.ShowConditionalFormattingItem = True

            mygrd.EndUpdate()

        End Sub
        Private Shared Sub nomcolonne(mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)
            Dim tooltip As String = Nothing
            Dim libelle As String = Nothing
            For Each c As GridColumn In mygrd.Columns
                ' A FieldName containing "timestamp" (IndexOf is case-sensitive) hides the column,
                ' but the column is still captioned below.
                If c.FieldName.IndexOf("timestamp") >= 0 Then
                    c.Visible = False
                End If
                ' A non-empty Tag overrides NomClair and becomes both caption and tooltip, so Tag
                ' "Client" gives caption and tooltip "Client"; an empty Tag falls back to NomClair
                ' on FieldName.
                If String.IsNullOrEmpty(c.Tag) Then
                    c.Caption = NomClair(c.FieldName, tooltip, libelle, uow1)
                    c.ToolTip = tooltip
                Else
                    c.Caption = c.Tag.ToString
                    c.ToolTip = c.Tag.ToString
                End If

            Next
        End Sub
        ''' <summary>
        ''' Returns True whether the user saves or cancels the dialog; False means an exception was
        ''' logged.
        ''' </summary>
        Public Shared Function ExportExcel(grv As DevExpress.XtraGrid.Views.Grid.GridView, nomfichier As String) As Boolean
            Try
                Using dial As New SaveFileDialog
                    With dial
                        .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                        .Title = "Enregistrer le fichier"
                        .Filter = "Fichier (*.xls)|*.xls"
                        .FileName = nomfichier
                    End With
                    If dial.ShowDialog = Windows.Forms.DialogResult.OK Then
                        grv.ExportToXls(dial.FileName)
                    End If
                End Using
                Return True
            Catch ex As Exception
                LogMsg(ex)
                Return False
            End Try
        End Function

        Public Shared Sub exporterGrid(uow As DevExpress.Xpo.UnitOfWork, oGrid As GridControl, nomFichier As String)
            Try

                ' DefaultExportType is a shared DevExpress setting, so WYSIWYG mode also applies
                ' to later exports elsewhere in the application.
                ExportSettings.DefaultExportType = ExportType.WYSIWYG
                Dim fichier As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & nomFichier
                oGrid.ExportToXls(fichier, New XlsExportOptions(TextExportMode.Value))

                ' Opens the exported file with the program that Windows associates with its
                ' extension.
                Process.Start(fichier)

            Catch ex As Exception
                ' A file already open elsewhere is recognised by its error text, in English or
                ' French, and reported to the user; any other error is only logged.
                If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                    XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    LogMsg(ex)
                End If
            End Try
        End Sub

    End Class
End Namespace
