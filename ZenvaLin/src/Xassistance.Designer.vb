Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Xassistance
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Xassistance))
        Me.splTv = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAnyDesk = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'splTv
        '
        Me.splTv.ImageOptions.Image = CType(resources.GetObject("splTv.ImageOptions.Image"), System.Drawing.Image)
        Me.splTv.Location = New System.Drawing.Point(22, 12)
        Me.splTv.Name = "splTv"
        Me.splTv.Size = New System.Drawing.Size(216, 62)
        Me.splTv.TabIndex = 0
        '
        'SplAnyDesk
        '
        Me.SplAnyDesk.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SplAnyDesk.Location = New System.Drawing.Point(22, 89)
        Me.SplAnyDesk.Name = "SplAnyDesk"
        Me.SplAnyDesk.Size = New System.Drawing.Size(216, 57)
        Me.SplAnyDesk.TabIndex = 1
        '
        'Xassistance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(269, 169)
        Me.Controls.Add(Me.SplAnyDesk)
        Me.Controls.Add(Me.splTv)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Xassistance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Télémaintenance - Ralnono informatique"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents splTv As SimpleButton
    Friend WithEvents SplAnyDesk As SimpleButton
End Class
