<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Xaccueil
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim Xaccueil1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Xaccueil))
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup4 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.XpCollDossier = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDossier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileControl1
        '
        Me.TileControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TileControl1.AppearanceText.Font = New System.Drawing.Font("Segoe UI Light", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileControl1.AppearanceText.Options.UseFont = True
        Me.TileControl1.AppearanceText.Options.UseTextOptions = True
        Me.TileControl1.AppearanceText.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileControl1.BackColor = System.Drawing.Color.Transparent
        Me.TileControl1.IndentBetweenGroups = 20
        Me.TileControl1.ItemSize = 100
        Me.TileControl1.Location = New System.Drawing.Point(12, 110)
        Me.TileControl1.MaxId = 9
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.ShowGroupText = True
        Me.TileControl1.ShowText = True
        Me.TileControl1.Size = New System.Drawing.Size(876, 431)
        Me.TileControl1.TabIndex = 12
        Me.TileControl1.Text = "Suivi des commandes"
        '
        'TileGroup3
        '
        Me.TileGroup3.Name = "TileGroup3"
        '
        'TileGroup4
        '
        Me.TileGroup4.Name = "TileGroup4"
        '
        'TileGroup1
        '
        Me.TileGroup1.Items.Add(Me.TileItem1)
        Me.TileGroup1.Items.Add(Me.TileItem2)
        Me.TileGroup1.Items.Add(Me.TileItem4)
        Me.TileGroup1.Items.Add(Me.TileItem5)
        Me.TileGroup1.Name = "TileGroup1"
        Me.TileGroup1.Text = "Outils"
        '
        'TileItem1
        '
        TileItemElement1.ImageOptions.Image = CType(Xaccueil1.GetObject("resource.Image"), System.Drawing.Image)
        TileItemElement1.Text = "Sauvegarde"
        Me.TileItem1.Elements.Add(TileItemElement1)
        Me.TileItem1.Id = 4
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem2
        '
        TileItemElement2.Text = "TOto"
        Me.TileItem2.Elements.Add(TileItemElement2)
        Me.TileItem2.Id = 5
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem4
        '
        TileItemElement3.Text = "Télémaintenance"
        Me.TileItem4.Elements.Add(TileItemElement3)
        Me.TileItem4.Id = 7
        Me.TileItem4.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem4.Name = "TileItem4"
        '
        'TileItem5
        '
        TileItemElement4.Text = "TileItem5"
        Me.TileItem5.Elements.Add(TileItemElement4)
        Me.TileItem5.Id = 8
        Me.TileItem5.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem5.Name = "TileItem5"
        '
        'TileItem3
        '
        TileItemElement5.Text = "TéléMaintenance"
        Me.TileItem3.Elements.Add(TileItemElement5)
        Me.TileItem3.Id = 6
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Medium
        Me.TileItem3.Name = "TileItem3"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.logos_LumisSolution
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(229, 92)
        Me.PictureEdit1.TabIndex = 13
        '
        'PictureEdit2
        '
        Me.PictureEdit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit2.EditValue = My.Resources.Resources.Lumis_Traiteurs
        Me.PictureEdit2.Location = New System.Drawing.Point(659, 12)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit2.Size = New System.Drawing.Size(229, 92)
        Me.PictureEdit2.TabIndex = 14
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("Unite2", "Unite2", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Fournisseur", "Fournisseur", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Allergenel", "Allergenel", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Nutritionnel", "Nutritionnel", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("FamilleArticle1", "FamilleArticle1", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Article", "Article", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Client", "Client", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Commande", "Commande", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Achat", "Achat", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Devis", "Devis", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Sms", "Sms", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("SmsHisto", "SmsHisto", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("AnalyseRentabilite", "AnalyseRentabilite", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Approv", "Approv", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Avoir", "Avoir", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("Factures", "Factures", GetType(My.Resources.Resources))
        Me.SvgImageCollection1.Add("deferred", "image://svgimages/outlook inspired/deferred.svg")
        Me.SvgImageCollection1.Add("Attribut", "Attribut", GetType(My.Resources.Resources))
        '
        'XpCollDossier
        '
        Me.XpCollDossier.ObjectType = GetType(ZenvaLin.ORDER.DOSSIER)
        Me.XpCollDossier.Session = Me.UnitOfWork1
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'Xaccueil
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.ClientSize = New System.Drawing.Size(902, 553)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureEdit2)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.TileControl1)
        Me.Name = "Xaccueil"
        Me.Tag = "Accueil"
        Me.Text = "Accueil"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDossier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents XpCollDossier As DevExpress.Xpo.XPCollection
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup4 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
