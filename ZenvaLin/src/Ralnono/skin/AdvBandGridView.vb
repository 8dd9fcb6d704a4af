' Configures DevExpress banded grid views. BandedGridNoFilter only hides the auto-filter row.
' BandedGridFilter sets up a layout with a new-item row at the top, a filter row, a find panel
' that stays visible and the embedded navigator, then names the columns through NomClair.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace Ralnono.skin
    Public Class AdvBandGridView
        Public Shared Sub BandedGridNoFilter(ByRef mygrd As AdvBandedGridView)
            mygrd.OptionsView.ShowAutoFilterRow = False
        End Sub

        Public Shared Sub BandedGridFilter(ByRef mygrd As AdvBandedGridView, uow1 As DevExpress.Xpo.UnitOfWork)
            mygrd.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            mygrd.OptionsView.NewItemRowPosition = NewItemRowPosition.Top
            mygrd.NewItemRowText = "[Ajouter un enregistrement]"
            mygrd.OptionsView.ShowAutoFilterRow = True
            mygrd.OptionsView.ShowGroupPanel = False
            mygrd.OptionsFind.AlwaysVisible = True

            mygrd.Appearance.FocusedCell.BackColor = Color.LemonChiffon

            nomcolonne(mygrd, uow1)

            mygrd.GridControl.UseEmbeddedNavigator = True
            mygrd.OptionsView.ShowFooter = False
        End Sub

        ''' <summary>
        ''' Unlike GridView.nomcolonne, this matches and names columns by Name rather than FieldName
        ''' and ignores Tag; each caption comes from NomClair, and the column gets the value tooltip
        ''' holds after that call.
        ''' </summary>
        Private Shared Sub nomcolonne(mygrd As DevExpress.XtraGrid.Views.Grid.GridView, uow1 As DevExpress.Xpo.UnitOfWork)
            Dim tooltip As String = Nothing
            Dim libelle As String = ""
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In mygrd.Columns
                ' Columns whose name contains "timestamp" are hidden.
                If c.Name.IndexOf("timestamp") >= 0 Then
                    c.Visible = False
                End If
                c.Caption = NomClair(c.Name, tooltip, libelle, uow1)
                c.ToolTip = tooltip
            Next
        End Sub

    End Class

End Namespace
