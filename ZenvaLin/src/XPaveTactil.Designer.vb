<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XPaveTactil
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label_Saisie = New DevExpress.XtraEditors.LabelControl()
        Me.TextSaisie = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TxtPcb = New DevExpress.XtraEditors.TextEdit()
        Me.TxtQtePortion = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEquivalentPoids = New DevExpress.XtraEditors.TextEdit()
        Me.atd_codeImageComboBoxEdit1 = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.TextUnite = New DevExpress.XtraEditors.TextEdit()
        Me.TextPrixVente = New DevExpress.XtraEditors.TextEdit()
        Me.TextCommentaire = New DevExpress.XtraEditors.TextEdit()
        Me.Spl_Poids = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Qte = New DevExpress.XtraEditors.SimpleButton()
        Me.Textpoids = New DevExpress.XtraEditors.TextEdit()
        Me.Spl_Entree = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Neuf = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Huit = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Six = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Sept = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Cinq = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Trois = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Effacer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Quatre = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Deux = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Virgule = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Un = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Zero = New DevExpress.XtraEditors.SimpleButton()
        Me.TextQte = New DevExpress.XtraEditors.TextEdit()
        Me.TextLibelle = New DevExpress.XtraEditors.MemoEdit()
        Me.TextEdit_article = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Layout_Virgule = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Huit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Six = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Trois = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Quatre = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Cinq = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Deux = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Un = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Zero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Effacer = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Neuf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Sept = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Poids = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Entree = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Layout_Qte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupeInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutArticle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutLibelle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPrixVente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutQte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPoids = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCommentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutUnite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemAtd_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlIEquivalentPoids = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutQtePortion = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutPcb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.ToastNotificationsManager1 = New DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager(Me.components)
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextSaisie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TxtPcb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtQtePortion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEquivalentPoids.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.atd_codeImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextUnite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPrixVente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Textpoids.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextQte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit_article.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Virgule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Huit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Six, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Trois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Quatre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Cinq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Deux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Un, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Zero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Effacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Neuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Sept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Poids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Entree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Layout_Qte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupeInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrixVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutQte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAtd_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIEquivalentPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutQtePortion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPcb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToastNotificationsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label_Saisie)
        Me.PanelControl1.Controls.Add(Me.TextSaisie)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(440, 26)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'Label_Saisie
        '
        Me.Label_Saisie.Location = New System.Drawing.Point(12, 5)
        Me.Label_Saisie.Name = "Label_Saisie"
        Me.Label_Saisie.Size = New System.Drawing.Size(33, 13)
        Me.Label_Saisie.TabIndex = 1
        Me.Label_Saisie.Text = "SAISIE"
        Me.Label_Saisie.Visible = False
        '
        'TextSaisie
        '
        Me.TextSaisie.Location = New System.Drawing.Point(131, 2)
        Me.TextSaisie.Name = "TextSaisie"
        Me.TextSaisie.Size = New System.Drawing.Size(155, 20)
        Me.TextSaisie.TabIndex = 0
        Me.TextSaisie.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 576)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(440, 10)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Visible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TxtPcb)
        Me.LayoutControl1.Controls.Add(Me.TxtQtePortion)
        Me.LayoutControl1.Controls.Add(Me.TxtEquivalentPoids)
        Me.LayoutControl1.Controls.Add(Me.atd_codeImageComboBoxEdit1)
        Me.LayoutControl1.Controls.Add(Me.TextUnite)
        Me.LayoutControl1.Controls.Add(Me.TextPrixVente)
        Me.LayoutControl1.Controls.Add(Me.TextCommentaire)
        Me.LayoutControl1.Controls.Add(Me.Spl_Poids)
        Me.LayoutControl1.Controls.Add(Me.Spl_Qte)
        Me.LayoutControl1.Controls.Add(Me.Textpoids)
        Me.LayoutControl1.Controls.Add(Me.Spl_Entree)
        Me.LayoutControl1.Controls.Add(Me.Spl_Neuf)
        Me.LayoutControl1.Controls.Add(Me.Spl_Huit)
        Me.LayoutControl1.Controls.Add(Me.Spl_Six)
        Me.LayoutControl1.Controls.Add(Me.Spl_Sept)
        Me.LayoutControl1.Controls.Add(Me.Spl_Cinq)
        Me.LayoutControl1.Controls.Add(Me.Spl_Trois)
        Me.LayoutControl1.Controls.Add(Me.Spl_Effacer)
        Me.LayoutControl1.Controls.Add(Me.Spl_Quatre)
        Me.LayoutControl1.Controls.Add(Me.Spl_Deux)
        Me.LayoutControl1.Controls.Add(Me.Spl_Virgule)
        Me.LayoutControl1.Controls.Add(Me.Spl_Un)
        Me.LayoutControl1.Controls.Add(Me.Spl_Zero)
        Me.LayoutControl1.Controls.Add(Me.TextQte)
        Me.LayoutControl1.Controls.Add(Me.TextLibelle)
        Me.LayoutControl1.Controls.Add(Me.TextEdit_article)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 189, 401, 468)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(440, 550)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TxtPcb
        '
        Me.TxtPcb.Location = New System.Drawing.Point(105, 187)
        Me.TxtPcb.Name = "TxtPcb"
        Me.TxtPcb.Properties.AllowFocused = False
        Me.TxtPcb.Properties.ReadOnly = True
        Me.TxtPcb.Size = New System.Drawing.Size(311, 20)
        Me.TxtPcb.StyleController = Me.LayoutControl1
        Me.TxtPcb.TabIndex = 66
        '
        'TxtQtePortion
        '
        Me.TxtQtePortion.Location = New System.Drawing.Point(105, 163)
        Me.TxtQtePortion.Name = "TxtQtePortion"
        Me.TxtQtePortion.Size = New System.Drawing.Size(311, 20)
        Me.TxtQtePortion.StyleController = Me.LayoutControl1
        Me.TxtQtePortion.TabIndex = 65
        '
        'TxtEquivalentPoids
        '
        Me.TxtEquivalentPoids.Location = New System.Drawing.Point(345, 115)
        Me.TxtEquivalentPoids.Name = "TxtEquivalentPoids"
        Me.TxtEquivalentPoids.Properties.ReadOnly = True
        Me.TxtEquivalentPoids.Size = New System.Drawing.Size(71, 20)
        Me.TxtEquivalentPoids.StyleController = Me.LayoutControl1
        Me.TxtEquivalentPoids.TabIndex = 64
        '
        'atd_codeImageComboBoxEdit1
        '
        Me.atd_codeImageComboBoxEdit1.Location = New System.Drawing.Point(105, 91)
        Me.atd_codeImageComboBoxEdit1.Name = "atd_codeImageComboBoxEdit1"
        Me.atd_codeImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.atd_codeImageComboBoxEdit1.Size = New System.Drawing.Size(311, 20)
        Me.atd_codeImageComboBoxEdit1.StyleController = Me.LayoutControl1
        Me.atd_codeImageComboBoxEdit1.TabIndex = 63
        '
        'TextUnite
        '
        Me.TextUnite.Location = New System.Drawing.Point(105, 115)
        Me.TextUnite.Name = "TextUnite"
        Me.TextUnite.Properties.ReadOnly = True
        Me.TextUnite.Size = New System.Drawing.Size(155, 20)
        Me.TextUnite.StyleController = Me.LayoutControl1
        Me.TextUnite.TabIndex = 61
        '
        'TextPrixVente
        '
        Me.TextPrixVente.Location = New System.Drawing.Point(105, 139)
        Me.TextPrixVente.Name = "TextPrixVente"
        Me.TextPrixVente.Properties.Mask.EditMask = "n2"
        Me.TextPrixVente.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextPrixVente.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextPrixVente.Size = New System.Drawing.Size(311, 20)
        Me.TextPrixVente.StyleController = Me.LayoutControl1
        Me.TextPrixVente.TabIndex = 60
        '
        'TextCommentaire
        '
        Me.TextCommentaire.Location = New System.Drawing.Point(105, 259)
        Me.TextCommentaire.Name = "TextCommentaire"
        Me.TextCommentaire.Size = New System.Drawing.Size(311, 20)
        Me.TextCommentaire.StyleController = Me.LayoutControl1
        Me.TextCommentaire.TabIndex = 58
        '
        'Spl_Poids
        '
        Me.Spl_Poids.Location = New System.Drawing.Point(324, 328)
        Me.Spl_Poids.Name = "Spl_Poids"
        Me.Spl_Poids.Size = New System.Drawing.Size(92, 46)
        Me.Spl_Poids.StyleController = Me.LayoutControl1
        Me.Spl_Poids.TabIndex = 57
        Me.Spl_Poids.Text = "Poids"
        '
        'Spl_Qte
        '
        Me.Spl_Qte.Location = New System.Drawing.Point(324, 378)
        Me.Spl_Qte.Name = "Spl_Qte"
        Me.Spl_Qte.Size = New System.Drawing.Size(92, 48)
        Me.Spl_Qte.StyleController = Me.LayoutControl1
        Me.Spl_Qte.TabIndex = 56
        Me.Spl_Qte.Text = "Qte"
        '
        'Textpoids
        '
        Me.Textpoids.Location = New System.Drawing.Point(105, 235)
        Me.Textpoids.Name = "Textpoids"
        Me.Textpoids.Properties.Mask.EditMask = "n3"
        Me.Textpoids.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Textpoids.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Textpoids.Size = New System.Drawing.Size(311, 20)
        Me.Textpoids.StyleController = Me.LayoutControl1
        Me.Textpoids.TabIndex = 55
        '
        'Spl_Entree
        '
        Me.Spl_Entree.Location = New System.Drawing.Point(324, 430)
        Me.Spl_Entree.Name = "Spl_Entree"
        Me.Spl_Entree.Size = New System.Drawing.Size(92, 96)
        Me.Spl_Entree.StyleController = Me.LayoutControl1
        Me.Spl_Entree.TabIndex = 54
        Me.Spl_Entree.Text = "Entrée"
        '
        'Spl_Neuf
        '
        Me.Spl_Neuf.Location = New System.Drawing.Point(224, 328)
        Me.Spl_Neuf.Name = "Spl_Neuf"
        Me.Spl_Neuf.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Neuf.StyleController = Me.LayoutControl1
        Me.Spl_Neuf.TabIndex = 52
        Me.Spl_Neuf.Text = "9"
        '
        'Spl_Huit
        '
        Me.Spl_Huit.Location = New System.Drawing.Point(124, 328)
        Me.Spl_Huit.Name = "Spl_Huit"
        Me.Spl_Huit.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Huit.StyleController = Me.LayoutControl1
        Me.Spl_Huit.TabIndex = 51
        Me.Spl_Huit.Text = "8"
        '
        'Spl_Six
        '
        Me.Spl_Six.Location = New System.Drawing.Point(224, 378)
        Me.Spl_Six.Name = "Spl_Six"
        Me.Spl_Six.Size = New System.Drawing.Size(96, 48)
        Me.Spl_Six.StyleController = Me.LayoutControl1
        Me.Spl_Six.TabIndex = 49
        Me.Spl_Six.Text = "6"
        '
        'Spl_Sept
        '
        Me.Spl_Sept.Location = New System.Drawing.Point(24, 328)
        Me.Spl_Sept.Name = "Spl_Sept"
        Me.Spl_Sept.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Sept.StyleController = Me.LayoutControl1
        Me.Spl_Sept.TabIndex = 50
        Me.Spl_Sept.Text = "7"
        '
        'Spl_Cinq
        '
        Me.Spl_Cinq.Location = New System.Drawing.Point(124, 378)
        Me.Spl_Cinq.Name = "Spl_Cinq"
        Me.Spl_Cinq.Size = New System.Drawing.Size(96, 48)
        Me.Spl_Cinq.StyleController = Me.LayoutControl1
        Me.Spl_Cinq.TabIndex = 48
        Me.Spl_Cinq.Text = "5"
        '
        'Spl_Trois
        '
        Me.Spl_Trois.Location = New System.Drawing.Point(224, 430)
        Me.Spl_Trois.Name = "Spl_Trois"
        Me.Spl_Trois.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Trois.StyleController = Me.LayoutControl1
        Me.Spl_Trois.TabIndex = 46
        Me.Spl_Trois.Text = "3"
        '
        'Spl_Effacer
        '
        Me.Spl_Effacer.Location = New System.Drawing.Point(224, 480)
        Me.Spl_Effacer.Name = "Spl_Effacer"
        Me.Spl_Effacer.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Effacer.StyleController = Me.LayoutControl1
        Me.Spl_Effacer.TabIndex = 54
        Me.Spl_Effacer.Text = "Effacer"
        '
        'Spl_Quatre
        '
        Me.Spl_Quatre.Location = New System.Drawing.Point(24, 378)
        Me.Spl_Quatre.Name = "Spl_Quatre"
        Me.Spl_Quatre.Size = New System.Drawing.Size(96, 48)
        Me.Spl_Quatre.StyleController = Me.LayoutControl1
        Me.Spl_Quatre.TabIndex = 47
        Me.Spl_Quatre.Text = "4"
        '
        'Spl_Deux
        '
        Me.Spl_Deux.Location = New System.Drawing.Point(124, 430)
        Me.Spl_Deux.Name = "Spl_Deux"
        Me.Spl_Deux.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Deux.StyleController = Me.LayoutControl1
        Me.Spl_Deux.TabIndex = 45
        Me.Spl_Deux.Text = "2"
        '
        'Spl_Virgule
        '
        Me.Spl_Virgule.Location = New System.Drawing.Point(24, 480)
        Me.Spl_Virgule.Name = "Spl_Virgule"
        Me.Spl_Virgule.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Virgule.StyleController = Me.LayoutControl1
        Me.Spl_Virgule.TabIndex = 52
        Me.Spl_Virgule.Text = ","
        '
        'Spl_Un
        '
        Me.Spl_Un.Location = New System.Drawing.Point(24, 430)
        Me.Spl_Un.Name = "Spl_Un"
        Me.Spl_Un.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Un.StyleController = Me.LayoutControl1
        Me.Spl_Un.TabIndex = 44
        Me.Spl_Un.Text = "1"
        '
        'Spl_Zero
        '
        Me.Spl_Zero.Location = New System.Drawing.Point(124, 480)
        Me.Spl_Zero.Name = "Spl_Zero"
        Me.Spl_Zero.Size = New System.Drawing.Size(96, 46)
        Me.Spl_Zero.StyleController = Me.LayoutControl1
        Me.Spl_Zero.TabIndex = 53
        Me.Spl_Zero.Text = "0"
        '
        'TextQte
        '
        Me.TextQte.Location = New System.Drawing.Point(105, 211)
        Me.TextQte.Name = "TextQte"
        Me.TextQte.Size = New System.Drawing.Size(311, 20)
        Me.TextQte.StyleController = Me.LayoutControl1
        Me.TextQte.TabIndex = 5
        '
        'TextLibelle
        '
        Me.TextLibelle.Location = New System.Drawing.Point(105, 69)
        Me.TextLibelle.Name = "TextLibelle"
        Me.TextLibelle.Properties.ReadOnly = True
        Me.TextLibelle.Size = New System.Drawing.Size(311, 18)
        Me.TextLibelle.StyleController = Me.LayoutControl1
        Me.TextLibelle.TabIndex = 59
        '
        'TextEdit_article
        '
        Me.TextEdit_article.Location = New System.Drawing.Point(105, 45)
        Me.TextEdit_article.Name = "TextEdit_article"
        Me.TextEdit_article.Properties.ReadOnly = True
        Me.TextEdit_article.Size = New System.Drawing.Size(311, 20)
        Me.TextEdit_article.StyleController = Me.LayoutControl1
        Me.TextEdit_article.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.GroupeInfo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 550)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Layout_Virgule, Me.Layout_Huit, Me.Layout_Six, Me.Layout_Trois, Me.Layout_Quatre, Me.Layout_Cinq, Me.Layout_Deux, Me.Layout_Un, Me.Layout_Zero, Me.Layout_Effacer, Me.Layout_Neuf, Me.Layout_Sept, Me.Layout_Poids, Me.Layout_Entree, Me.Layout_Qte})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(420, 247)
        Me.LayoutControlGroup2.Text = "Pavé Numérique"
        '
        'Layout_Virgule
        '
        Me.Layout_Virgule.Control = Me.Spl_Virgule
        Me.Layout_Virgule.Location = New System.Drawing.Point(0, 152)
        Me.Layout_Virgule.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Virgule.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Virgule.Name = "Layout_Virgule"
        Me.Layout_Virgule.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Virgule.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Virgule.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Virgule.TextVisible = False
        '
        'Layout_Huit
        '
        Me.Layout_Huit.Control = Me.Spl_Huit
        Me.Layout_Huit.Location = New System.Drawing.Point(100, 0)
        Me.Layout_Huit.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Huit.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Huit.Name = "Layout_Huit"
        Me.Layout_Huit.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Huit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Huit.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Huit.TextVisible = False
        '
        'Layout_Six
        '
        Me.Layout_Six.Control = Me.Spl_Six
        Me.Layout_Six.Location = New System.Drawing.Point(200, 50)
        Me.Layout_Six.MaxSize = New System.Drawing.Size(100, 52)
        Me.Layout_Six.MinSize = New System.Drawing.Size(50, 52)
        Me.Layout_Six.Name = "Layout_Six"
        Me.Layout_Six.Size = New System.Drawing.Size(100, 52)
        Me.Layout_Six.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Six.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Six.TextVisible = False
        '
        'Layout_Trois
        '
        Me.Layout_Trois.Control = Me.Spl_Trois
        Me.Layout_Trois.Location = New System.Drawing.Point(200, 102)
        Me.Layout_Trois.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Trois.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Trois.Name = "Layout_Trois"
        Me.Layout_Trois.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Trois.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Trois.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Trois.TextVisible = False
        '
        'Layout_Quatre
        '
        Me.Layout_Quatre.Control = Me.Spl_Quatre
        Me.Layout_Quatre.Location = New System.Drawing.Point(0, 50)
        Me.Layout_Quatre.MaxSize = New System.Drawing.Size(100, 52)
        Me.Layout_Quatre.MinSize = New System.Drawing.Size(50, 52)
        Me.Layout_Quatre.Name = "Layout_Quatre"
        Me.Layout_Quatre.Size = New System.Drawing.Size(100, 52)
        Me.Layout_Quatre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Quatre.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Quatre.TextVisible = False
        '
        'Layout_Cinq
        '
        Me.Layout_Cinq.Control = Me.Spl_Cinq
        Me.Layout_Cinq.Location = New System.Drawing.Point(100, 50)
        Me.Layout_Cinq.MaxSize = New System.Drawing.Size(100, 52)
        Me.Layout_Cinq.MinSize = New System.Drawing.Size(50, 52)
        Me.Layout_Cinq.Name = "Layout_Cinq"
        Me.Layout_Cinq.Size = New System.Drawing.Size(100, 52)
        Me.Layout_Cinq.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Cinq.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Cinq.TextVisible = False
        '
        'Layout_Deux
        '
        Me.Layout_Deux.Control = Me.Spl_Deux
        Me.Layout_Deux.Location = New System.Drawing.Point(100, 102)
        Me.Layout_Deux.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Deux.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Deux.Name = "Layout_Deux"
        Me.Layout_Deux.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Deux.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Deux.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Deux.TextVisible = False
        '
        'Layout_Un
        '
        Me.Layout_Un.Control = Me.Spl_Un
        Me.Layout_Un.Location = New System.Drawing.Point(0, 102)
        Me.Layout_Un.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Un.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Un.Name = "Layout_Un"
        Me.Layout_Un.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Un.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Un.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Un.TextVisible = False
        '
        'Layout_Zero
        '
        Me.Layout_Zero.Control = Me.Spl_Zero
        Me.Layout_Zero.Location = New System.Drawing.Point(100, 152)
        Me.Layout_Zero.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Zero.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Zero.Name = "Layout_Zero"
        Me.Layout_Zero.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Zero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Zero.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Zero.TextVisible = False
        '
        'Layout_Effacer
        '
        Me.Layout_Effacer.Control = Me.Spl_Effacer
        Me.Layout_Effacer.Location = New System.Drawing.Point(200, 152)
        Me.Layout_Effacer.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Effacer.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Effacer.Name = "Layout_Effacer"
        Me.Layout_Effacer.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Effacer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Effacer.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Effacer.TextVisible = False
        '
        'Layout_Neuf
        '
        Me.Layout_Neuf.Control = Me.Spl_Neuf
        Me.Layout_Neuf.Location = New System.Drawing.Point(200, 0)
        Me.Layout_Neuf.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Neuf.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Neuf.Name = "Layout_Neuf"
        Me.Layout_Neuf.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Neuf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Neuf.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Neuf.TextVisible = False
        '
        'Layout_Sept
        '
        Me.Layout_Sept.Control = Me.Spl_Sept
        Me.Layout_Sept.Location = New System.Drawing.Point(0, 0)
        Me.Layout_Sept.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Sept.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Sept.Name = "Layout_Sept"
        Me.Layout_Sept.Size = New System.Drawing.Size(100, 50)
        Me.Layout_Sept.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Sept.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Sept.TextVisible = False
        '
        'Layout_Poids
        '
        Me.Layout_Poids.Control = Me.Spl_Poids
        Me.Layout_Poids.Location = New System.Drawing.Point(300, 0)
        Me.Layout_Poids.MaxSize = New System.Drawing.Size(100, 50)
        Me.Layout_Poids.MinSize = New System.Drawing.Size(50, 50)
        Me.Layout_Poids.Name = "Layout_Poids"
        Me.Layout_Poids.Size = New System.Drawing.Size(96, 50)
        Me.Layout_Poids.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Poids.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Poids.TextVisible = False
        '
        'Layout_Entree
        '
        Me.Layout_Entree.Control = Me.Spl_Entree
        Me.Layout_Entree.Location = New System.Drawing.Point(300, 102)
        Me.Layout_Entree.MaxSize = New System.Drawing.Size(100, 100)
        Me.Layout_Entree.MinSize = New System.Drawing.Size(50, 100)
        Me.Layout_Entree.Name = "Layout_Entree"
        Me.Layout_Entree.Size = New System.Drawing.Size(96, 100)
        Me.Layout_Entree.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Entree.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Entree.TextVisible = False
        '
        'Layout_Qte
        '
        Me.Layout_Qte.Control = Me.Spl_Qte
        Me.Layout_Qte.Location = New System.Drawing.Point(300, 50)
        Me.Layout_Qte.MaxSize = New System.Drawing.Size(100, 52)
        Me.Layout_Qte.MinSize = New System.Drawing.Size(50, 52)
        Me.Layout_Qte.Name = "Layout_Qte"
        Me.Layout_Qte.Size = New System.Drawing.Size(96, 52)
        Me.Layout_Qte.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Layout_Qte.TextSize = New System.Drawing.Size(0, 0)
        Me.Layout_Qte.TextVisible = False
        '
        'GroupeInfo
        '
        Me.GroupeInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutArticle, Me.LayoutLibelle, Me.LayoutPrixVente, Me.LayoutQte, Me.LayoutPoids, Me.LayoutCommentaire, Me.LayoutUnite, Me.LayoutControlItemAtd_code, Me.LayoutControlIEquivalentPoids, Me.LayoutQtePortion, Me.LayoutPcb})
        Me.GroupeInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupeInfo.Name = "GroupeInfo"
        Me.GroupeInfo.Size = New System.Drawing.Size(420, 283)
        Me.GroupeInfo.Text = "Article"
        '
        'LayoutArticle
        '
        Me.LayoutArticle.Control = Me.TextEdit_article
        Me.LayoutArticle.Location = New System.Drawing.Point(0, 0)
        Me.LayoutArticle.Name = "LayoutArticle"
        Me.LayoutArticle.Size = New System.Drawing.Size(396, 24)
        Me.LayoutArticle.Text = "Article"
        Me.LayoutArticle.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutLibelle
        '
        Me.LayoutLibelle.Control = Me.TextLibelle
        Me.LayoutLibelle.Location = New System.Drawing.Point(0, 24)
        Me.LayoutLibelle.Name = "LayoutLibelle"
        Me.LayoutLibelle.Size = New System.Drawing.Size(396, 22)
        Me.LayoutLibelle.Text = "Libellé"
        Me.LayoutLibelle.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutPrixVente
        '
        Me.LayoutPrixVente.Control = Me.TextPrixVente
        Me.LayoutPrixVente.Location = New System.Drawing.Point(0, 94)
        Me.LayoutPrixVente.Name = "LayoutPrixVente"
        Me.LayoutPrixVente.Size = New System.Drawing.Size(396, 24)
        Me.LayoutPrixVente.Text = "Prix de vente"
        Me.LayoutPrixVente.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutQte
        '
        Me.LayoutQte.Control = Me.TextQte
        Me.LayoutQte.Location = New System.Drawing.Point(0, 166)
        Me.LayoutQte.Name = "LayoutQte"
        Me.LayoutQte.Size = New System.Drawing.Size(396, 24)
        Me.LayoutQte.Text = "Qte"
        Me.LayoutQte.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutPoids
        '
        Me.LayoutPoids.Control = Me.Textpoids
        Me.LayoutPoids.Location = New System.Drawing.Point(0, 190)
        Me.LayoutPoids.Name = "LayoutPoids"
        Me.LayoutPoids.Size = New System.Drawing.Size(396, 24)
        Me.LayoutPoids.Text = "Poids"
        Me.LayoutPoids.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutCommentaire
        '
        Me.LayoutCommentaire.Control = Me.TextCommentaire
        Me.LayoutCommentaire.Location = New System.Drawing.Point(0, 214)
        Me.LayoutCommentaire.Name = "LayoutCommentaire"
        Me.LayoutCommentaire.Size = New System.Drawing.Size(396, 24)
        Me.LayoutCommentaire.Text = "Commentaire"
        Me.LayoutCommentaire.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutUnite
        '
        Me.LayoutUnite.Control = Me.TextUnite
        Me.LayoutUnite.Location = New System.Drawing.Point(0, 70)
        Me.LayoutUnite.Name = "LayoutUnite"
        Me.LayoutUnite.Size = New System.Drawing.Size(240, 24)
        Me.LayoutUnite.Text = "Unité"
        Me.LayoutUnite.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemAtd_code
        '
        Me.LayoutControlItemAtd_code.Control = Me.atd_codeImageComboBoxEdit1
        Me.LayoutControlItemAtd_code.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItemAtd_code.Name = "LayoutControlItemAtd_code"
        Me.LayoutControlItemAtd_code.Size = New System.Drawing.Size(396, 24)
        Me.LayoutControlItemAtd_code.Text = "Attribut"
        Me.LayoutControlItemAtd_code.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItemAtd_code.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlIEquivalentPoids
        '
        Me.LayoutControlIEquivalentPoids.AllowHide = False
        Me.LayoutControlIEquivalentPoids.Control = Me.TxtEquivalentPoids
        Me.LayoutControlIEquivalentPoids.Location = New System.Drawing.Point(240, 70)
        Me.LayoutControlIEquivalentPoids.Name = "LayoutControlIEquivalentPoids"
        Me.LayoutControlIEquivalentPoids.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlIEquivalentPoids.Text = "Equivalent Poids"
        Me.LayoutControlIEquivalentPoids.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutQtePortion
        '
        Me.LayoutQtePortion.Control = Me.TxtQtePortion
        Me.LayoutQtePortion.Location = New System.Drawing.Point(0, 118)
        Me.LayoutQtePortion.Name = "LayoutQtePortion"
        Me.LayoutQtePortion.Size = New System.Drawing.Size(396, 24)
        Me.LayoutQtePortion.Text = "Nbre de portion"
        Me.LayoutQtePortion.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutQtePortion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutPcb
        '
        Me.LayoutPcb.Control = Me.TxtPcb
        Me.LayoutPcb.Location = New System.Drawing.Point(0, 142)
        Me.LayoutPcb.Name = "LayoutPcb"
        Me.LayoutPcb.Size = New System.Drawing.Size(396, 24)
        Me.LayoutPcb.Text = "Par combien"
        Me.LayoutPcb.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutPcb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ToastNotificationsManager1
        '
        Me.ToastNotificationsManager1.ApplicationId = "92970c47-e347-4ca8-ae40-ac79014d1001"
        Me.ToastNotificationsManager1.Notifications.AddRange(New DevExpress.XtraBars.ToastNotifications.IToastNotificationProperties() {New DevExpress.XtraBars.ToastNotifications.ToastNotification("cf95b549-51f6-4344-8af8-27baac2f85ba", Nothing, "", "", "", DevExpress.XtraBars.ToastNotifications.ToastNotificationTemplate.ImageAndText01)})
        '
        'XPaveTactil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 586)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximizeBox = False
        Me.Name = "XPaveTactil"
        Me.Text = "Saisie Ligne de Commande"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TextSaisie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TxtPcb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtQtePortion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEquivalentPoids.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.atd_codeImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextUnite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPrixVente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Textpoids.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextQte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit_article.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Virgule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Huit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Six, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Trois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Quatre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Cinq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Deux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Un, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Zero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Effacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Neuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Sept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Poids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Entree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_Qte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrixVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutQte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAtd_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIEquivalentPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutQtePortion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPcb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToastNotificationsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextQte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutArticle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutQte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Virgule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Layout_Virgule As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Zero As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextPrixVente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutPrixVente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Effacer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Zero As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Effacer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Trois As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Deux As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Un As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Un As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Deux As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Trois As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Six As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Cinq As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Quatre As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Quatre As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Cinq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Six As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Neuf As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Huit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Sept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Neuf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Huit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Sept As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Entree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Entree As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents Textpoids As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutPoids As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Poids As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Qte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Layout_Qte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Layout_Poids As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextCommentaire As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutCommentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextSaisie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label_Saisie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupeInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TextLibelle As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextEdit_article As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextUnite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutUnite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToastNotificationsManager1 As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents atd_codeImageComboBoxEdit1 As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItemAtd_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TxtEquivalentPoids As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlIEquivalentPoids As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TxtPcb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtQtePortion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutQtePortion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutPcb As DevExpress.XtraLayout.LayoutControlItem
End Class
