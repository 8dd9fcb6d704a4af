<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XruHomeNotif
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblNotif = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'LblNotif
        '
        Me.LblNotif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNotif.Name = "LblNotif"
        Me.LblNotif.Text = "Dossier de démonstration : les données de ce dossier servent d'exemple."
        '
        'XruHomeNotif
        '
        Me.ClientSize = New System.Drawing.Size(420, 80)
        Me.Controls.Add(Me.LblNotif)
        Me.Name = "XruHomeNotif"
        Me.Text = "Démonstration"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblNotif As DevExpress.XtraEditors.LabelControl
End Class
