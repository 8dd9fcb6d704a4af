' When the external-service checkbox is validated, recalculates the loaded order's lines behind a
' wait indicator, only if both the order and its third party are set, and logs any exception.
Imports ZenvaLin.ORDER
Imports DevExpress.Xpo
Imports System.Data.SqlClient

Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DefineVar"
#End Region

#Region "REPRIS DE LA V2 "

#Region "Menu Ficsou"
#End Region

#End Region

#Region "Event liés aux commandes DOE"
    Private Sub doe_prestaExterieurCheckEdit_Validated(sender As Object, e As EventArgs) Handles doe_prestaExterieurCheckEdit.Validated
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            If Not IsNothing(ocom) Then
                If Not IsNothing(ocom.doe_tiers) Then
                    ' The first commit saves pending edits before recalculLigne runs on the same
                    ' unit of work, and the second saves what the recalculation changed.
                    UnitOfWork1.CommitChanges()
                    ocom.recalculLigne(UnitOfWork1)
                    UnitOfWork1.CommitChanges()
                End If
            End If
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            ' The wait form is closed here too, so a failure does not leave it showing.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
#End Region

End Class
