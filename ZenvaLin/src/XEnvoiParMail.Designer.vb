<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XEnvoiParMail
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XEnvoiParMail))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplEnvoiMail = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoCorps = New DevExpress.XtraEditors.MemoEdit()
        Me.TextSujet = New DevExpress.XtraEditors.TextEdit()
        Me.GrdCtlPieceJ = New DevExpress.XtraGrid.GridControl()
        Me.XpCollPieceJ = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvPieceJ = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colchemin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnPJ = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GrdCtlDestinataire = New DevExpress.XtraGrid.GridControl()
        Me.XpCollDestinataire = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvDestinataire = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GrilleDestinataire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrillePj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Sujet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Corps = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.MemoCorps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextSujet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrillePj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sujet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Corps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SplFermer)
        Me.LayoutControl1.Controls.Add(Me.SplEnvoiMail)
        Me.LayoutControl1.Controls.Add(Me.MemoCorps)
        Me.LayoutControl1.Controls.Add(Me.TextSujet)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlPieceJ)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlDestinataire)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(743, 200, 378, 464)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(863, 527)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SplFermer
        '
        Me.SplFermer.Image = CType(resources.GetObject("SplFermer.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(690, 493)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(161, 22)
        Me.SplFermer.StyleController = Me.LayoutControl1
        Me.SplFermer.TabIndex = 9
        Me.SplFermer.Text = "&Fermer"
        '
        'SplEnvoiMail
        '
        Me.SplEnvoiMail.Image = CType(resources.GetObject("SplEnvoiMail.Image"), System.Drawing.Image)
        Me.SplEnvoiMail.Location = New System.Drawing.Point(12, 493)
        Me.SplEnvoiMail.Name = "SplEnvoiMail"
        Me.SplEnvoiMail.Size = New System.Drawing.Size(178, 22)
        Me.SplEnvoiMail.StyleController = Me.LayoutControl1
        Me.SplEnvoiMail.TabIndex = 8
        Me.SplEnvoiMail.Text = "&Envoyer"
        '
        'MemoCorps
        '
        Me.MemoCorps.Location = New System.Drawing.Point(12, 200)
        Me.MemoCorps.Name = "MemoCorps"
        Me.MemoCorps.Size = New System.Drawing.Size(839, 289)
        Me.MemoCorps.StyleController = Me.LayoutControl1
        Me.MemoCorps.TabIndex = 7
        '
        'TextSujet
        '
        Me.TextSujet.Location = New System.Drawing.Point(73, 176)
        Me.TextSujet.Name = "TextSujet"
        Me.TextSujet.Size = New System.Drawing.Size(778, 20)
        Me.TextSujet.StyleController = Me.LayoutControl1
        Me.TextSujet.TabIndex = 6
        '
        'GrdCtlPieceJ
        '
        Me.GrdCtlPieceJ.DataSource = Me.XpCollPieceJ
        Me.GrdCtlPieceJ.Location = New System.Drawing.Point(504, 28)
        Me.GrdCtlPieceJ.MainView = Me.GrvPieceJ
        Me.GrdCtlPieceJ.Name = "GrdCtlPieceJ"
        Me.GrdCtlPieceJ.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptBtnPJ})
        Me.GrdCtlPieceJ.Size = New System.Drawing.Size(347, 144)
        Me.GrdCtlPieceJ.TabIndex = 5
        Me.GrdCtlPieceJ.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvPieceJ})
        '
        'XpCollPieceJ
        '
        Me.XpCollPieceJ.LoadingEnabled = False
        Me.XpCollPieceJ.ObjectType = GetType(ZenvaLin.pieceJointe)
        Me.XpCollPieceJ.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvPieceJ
        '
        Me.GrvPieceJ.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colchemin, Me.colfichier, Me.GridColumn1})
        Me.GrvPieceJ.GridControl = Me.GrdCtlPieceJ
        Me.GrvPieceJ.Name = "GrvPieceJ"
        '
        'colchemin
        '
        Me.colchemin.FieldName = "chemin"
        Me.colchemin.Name = "colchemin"
        '
        'colfichier
        '
        Me.colfichier.FieldName = "fichier"
        Me.colfichier.Name = "colfichier"
        Me.colfichier.Visible = True
        Me.colfichier.VisibleIndex = 0
        Me.colfichier.Width = 1347
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.ColumnEdit = Me.RptBtnPJ
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 45
        '
        'RptBtnPJ
        '
        Me.RptBtnPJ.AutoHeight = False
        Me.RptBtnPJ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnPJ.Name = "RptBtnPJ"
        '
        'GrdCtlDestinataire
        '
        Me.GrdCtlDestinataire.DataSource = Me.XpCollDestinataire
        Me.GrdCtlDestinataire.Location = New System.Drawing.Point(12, 28)
        Me.GrdCtlDestinataire.MainView = Me.GrvDestinataire
        Me.GrdCtlDestinataire.Name = "GrdCtlDestinataire"
        Me.GrdCtlDestinataire.Size = New System.Drawing.Size(488, 144)
        Me.GrdCtlDestinataire.TabIndex = 4
        Me.GrdCtlDestinataire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvDestinataire})
        '
        'XpCollDestinataire
        '
        Me.XpCollDestinataire.LoadingEnabled = False
        Me.XpCollDestinataire.ObjectType = GetType(ZenvaLin.destinataire)
        Me.XpCollDestinataire.Session = Me.UnitOfWork1
        '
        'GrvDestinataire
        '
        Me.GrvDestinataire.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmail})
        Me.GrvDestinataire.GridControl = Me.GrdCtlDestinataire
        Me.GrvDestinataire.Name = "GrvDestinataire"
        '
        'colmail
        '
        Me.colmail.FieldName = "mail"
        Me.colmail.Name = "colmail"
        Me.colmail.Visible = True
        Me.colmail.VisibleIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GrilleDestinataire, Me.GrillePj, Me.Sujet, Me.Corps, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(863, 527)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'GrilleDestinataire
        '
        Me.GrilleDestinataire.Control = Me.GrdCtlDestinataire
        Me.GrilleDestinataire.Location = New System.Drawing.Point(0, 0)
        Me.GrilleDestinataire.Name = "GrilleDestinataire"
        Me.GrilleDestinataire.Size = New System.Drawing.Size(492, 164)
        Me.GrilleDestinataire.Text = "Destinataire"
        Me.GrilleDestinataire.TextLocation = DevExpress.Utils.Locations.Top
        Me.GrilleDestinataire.TextSize = New System.Drawing.Size(58, 13)
        '
        'GrillePj
        '
        Me.GrillePj.Control = Me.GrdCtlPieceJ
        Me.GrillePj.Location = New System.Drawing.Point(492, 0)
        Me.GrillePj.Name = "GrillePj"
        Me.GrillePj.Size = New System.Drawing.Size(351, 164)
        Me.GrillePj.Text = "Pièce jointe"
        Me.GrillePj.TextLocation = DevExpress.Utils.Locations.Top
        Me.GrillePj.TextSize = New System.Drawing.Size(58, 13)
        '
        'Sujet
        '
        Me.Sujet.Control = Me.TextSujet
        Me.Sujet.Location = New System.Drawing.Point(0, 164)
        Me.Sujet.Name = "Sujet"
        Me.Sujet.Size = New System.Drawing.Size(843, 24)
        Me.Sujet.TextSize = New System.Drawing.Size(58, 13)
        '
        'Corps
        '
        Me.Corps.Control = Me.MemoCorps
        Me.Corps.Location = New System.Drawing.Point(0, 188)
        Me.Corps.Name = "Corps"
        Me.Corps.Size = New System.Drawing.Size(843, 293)
        Me.Corps.TextSize = New System.Drawing.Size(0, 0)
        Me.Corps.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplEnvoiMail
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 481)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(182, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SplFermer
        Me.LayoutControlItem2.Location = New System.Drawing.Point(678, 481)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(165, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(182, 481)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(496, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'XEnvoiParMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 527)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "XEnvoiParMail"
        Me.Text = "Envoyer par mail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.MemoCorps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextSujet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrillePj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sujet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Corps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GrdCtlDestinataire As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvDestinataire As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GrilleDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollDestinataire As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlPieceJ As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvPieceJ As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrillePj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollPieceJ As DevExpress.Xpo.XPCollection
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplEnvoiMail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoCorps As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextSujet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Sujet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Corps As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colchemin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnPJ As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colmail As DevExpress.XtraGrid.Columns.GridColumn
End Class
