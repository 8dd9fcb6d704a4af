' Stands in for the DevExpress type DevExpress.XtraEditors.ProgressBarControl (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A progress bar; EditValue is the position.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit

        ''' <summary>
        ''' The stub shows a docked WinForms ProgressBar, unlike DevExpress, whose
        ''' ProgressBarControl draws its own bar through its painter and skin.
        ''' </summary>
        Private ReadOnly _bar As New ProgressBar()

        Public Sub New()
            _bar.Dock = DockStyle.Fill
            Controls.Add(_bar)
            EditValue = 0
            Size = New System.Drawing.Size(100, 18)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property Position As Integer
            Get
                Dim v = EditValue
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
                Try
                    Return Convert.ToInt32(v)
                Catch ex As Exception
                    Return 0
                End Try
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Public Sub PerformStep()
            Position = Math.Min(Properties.Maximum, Position + Properties.Step)
        End Sub

        Public Sub Increment(value As Integer)
            Position = Math.Min(Properties.Maximum, Position + value)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            _bar.Minimum = Math.Min(Properties.Minimum, Properties.Maximum)
            _bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            _bar.Step = Properties.Step
            _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, Position))
        End Sub
    End Class

End Namespace
