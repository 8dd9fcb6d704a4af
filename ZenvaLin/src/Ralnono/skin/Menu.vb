' Builds the home screen's DevExpress tile menu from the nav bar and the current user's profile
' rights, which are stored through XPO. InitTuile, or InitTuileSMS in SMS mode, first copies every
' nav bar item into a MENU row and sets the tile control's caption. It then clears the control's
' groups, gets a list of allowed menu names, and hands that list to four builders that add the
' Structure, Gestion, Analyse and Outils groups in that order. A Nothing rights list means no
' restriction. Each tile's Tag holds the menu name that the rights list and verifDroitsTuile
' compare against, and reorgTuile rewrites the per-profile OrdreTuile values that decide which
' MENU_PROFIL rows count as rights.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Messaging
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.IO

Namespace Ralnono.skin
    Public Class Menu
        ''' <summary>
        ''' Shared by all calls. Both Init methods set it before any builder runs, and every tile in
        ''' this class reads it, so a builder called on its own uses whatever font the last Init
        ''' left, or Nothing if no Init has run yet.
        ''' </summary>
        Shared myFont As Font
        ''' <summary>
        ''' Background colours per group. The Init methods pass these to the builders as arguments,
        ''' and the parameters of the same name shadow the fields inside those builders.
        ''' creationTuile has no colour parameter and reads m_colorGestion directly.
        ''' </summary>
        Shared m_colorStruc As System.Drawing.Color = System.Drawing.Color.DarkRed
        Shared m_colorGestion As System.Drawing.Color = System.Drawing.Color.DarkRed
        Shared m_colorAnalyse As System.Drawing.Color = System.Drawing.Color.DarkRed
        ''' <summary>
        ''' Outils tiles use this colour for both background and border, while the other groups use
        ''' a gray border.
        ''' </summary>
        Shared m_colorOutil As System.Drawing.Color = System.Drawing.Color.DimGray

        ''' <summary>
        ''' Rewrites OrdreTuile on the current user's active MENU_PROFIL rows, depending on the
        ''' reappro argument and globModeFacturation. Only the five listed menu items are touched,
        ''' and other rows keep their order. A value of 0 matters elsewhere: getVerifDroitsTuile
        ''' keeps only rows with OrdreTuile above 0, so the zeroes set in the last branch remove
        ''' those items from the user's tile rights.
        ''' </summary>
        Public Shared Sub reorgTuile(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal reappro As Boolean)
            Dim ouser As UTILISATEUR = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", globCodeUtilisateur))
            Dim crit As BinaryOperator = New BinaryOperator("codeProfil", ouser.CodeProfil)
            Dim crit2 As BinaryOperator = New BinaryOperator("actif", True)

            ' Filtered on the profile code and actif, so inactive rows keep whatever order they
            ' already had.
            Dim cmd As XPCollection(Of MENU_PROFIL) = New XPCollection(Of MENU_PROFIL)(uow, CriteriaOperator.And(crit, crit2))

            If cmd.Count > 0 Then
                For Each oMenup As MENU_PROFIL In cmd
                    ' With restocking but without invoicing, Appro, Communication and HistoSMS take
                    ' 4 to 6. Facture and Avoir are not touched in this branch.
                    If reappro And Not globModeFacturation Then
                        ' Matching is on menuItem, which memoriserMenu fills with the nav bar item
                        ' name.
                        Select Case oMenup.menuItem
                            Case "NavBarAppro"
                                oMenup.OrdreTuile = 4
                            Case "NavBarCommunication"
                                oMenup.OrdreTuile = 5
                            Case "NavBarHistoSMS"
                                oMenup.OrdreTuile = 6
                        End Select
                    Else
                        ' Invoicing without reappro: Facture and Avoir take 4 and 5, which pushes
                        ' Communication and HistoSMS to 6 and 7. Appro keeps its previous value in
                        ' this branch.
                        If globModeFacturation And Not reappro Then
                            Select Case oMenup.menuItem
                                Case "NavBarFacture"
                                    oMenup.OrdreTuile = 4
                                Case "NavBarAvoir"
                                    oMenup.OrdreTuile = 5
                                Case "NavBarCommunication"
                                    oMenup.OrdreTuile = 6
                                Case "NavBarHistoSMS"
                                    oMenup.OrdreTuile = 7
                            End Select
                        Else
                            ' Both on: the five items are numbered 4 to 8 in the order Appro,
                            ' Facture, Avoir, Communication, HistoSMS.
                            If reappro And globModeFacturation Then
                                Select Case oMenup.menuItem
                                    Case "NavBarAppro"
                                        oMenup.OrdreTuile = 4
                                    Case "NavBarFacture"
                                        oMenup.OrdreTuile = 5
                                    Case "NavBarAvoir"
                                        oMenup.OrdreTuile = 6
                                    Case "NavBarCommunication"
                                        oMenup.OrdreTuile = 7
                                    Case "NavBarHistoSMS"
                                        oMenup.OrdreTuile = 8
                                End Select
                            Else
                                ' Neither on: Appro, Facture and Avoir get 0, which drops them
                                ' from the OrdreTuile > 0 filter in getVerifDroitsTuile.
                                ' Communication and HistoSMS close the gap at 4 and 5.
                                Select Case oMenup.menuItem
                                    Case "NavBarAppro"
                                        oMenup.OrdreTuile = 0
                                    Case "NavBarFacture"
                                        oMenup.OrdreTuile = 0
                                    Case "NavBarAvoir"
                                        oMenup.OrdreTuile = 0
                                    Case "NavBarCommunication"
                                        oMenup.OrdreTuile = 4
                                    Case "NavBarHistoSMS"
                                        oMenup.OrdreTuile = 5
                                End Select
                            End If
                        End If
                    End If
                    ' The commit runs inside the loop, so each row is saved as soon as it is set.
                    ' If a later commit throws, the rows committed before it stay saved.
                    uow.CommitChanges()
                Next
            End If

        End Sub

        ''' <summary>
        ''' Runs the same build sequence as the non-SMS branch of InitTuile, but the rights come
        ''' from the fixed getTuileSMS list instead of the user's profile, so every user sees the
        ''' same SMS menu. An exception is logged and ends the build at that point, leaving whatever
        ''' groups were already added.
        ''' </summary>
        Public Shared Sub InitTuileSMS(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal odos As DOSSIER, ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByRef m_navbar As DevExpress.XtraNavBar.NavBarControl, ByRef TileControl1 As DevExpress.XtraEditors.TileControl)
            Try
                ' Either DPI level yields Verdana 8. The font must be stored in myFont before the
                ' builders run, because every tile reads it.
                If globNiveauHighDPI >= 1 Then
                    myFont = New Font("Verdana", 8)
                Else
                    myFont = New Font("Verdana", 8)
                End If

                ' Must come before the builders: it creates the MENU rows that AjoutGestion looks
                ' up by menuItem, and creationTuile skips a tile whose row is missing.
                memoriserMenu(uow, m_navbar)

                ' Sets the control caption and GlobTactile from the DOSSIER before the groups are
                ' rebuilt.
                Load(uow, odos, TileControl1)

                ' Clearing first makes the call repeatable: a second call rebuilds the groups
                ' instead of adding duplicates after the old ones.
                TileControl1.Groups.Clear()

                ' This list is never Nothing, so every builder runs in restricted mode and shows
                ' only the names in it.
                Dim tabDroitMenu As ArrayList = getTuileSMS(uow)
                ' BeginUpdate and EndUpdate batch the four group additions into one layout pass.
                ' The order of the groups on screen follows the order of the calls below.
                TileControl1.BeginUpdate()
                ' 1 Groupe : Structure
                '----------------------
                AjoutStructure(uow, SvgImageCollection1, m_colorStruc, TileControl1, tabDroitMenu)

                ' 2 Groupe : Gestion
                '----------------------
                AjoutGestion(uow, odos, m_navbar, SvgImageCollection1, m_colorGestion, TileControl1, tabDroitMenu)

                ' 3 Groupe : Analyse
                '----------------------
                AjoutAnalyse(SvgImageCollection1, m_colorAnalyse, TileControl1, tabDroitMenu, odos)

                ' 4 Groupe : Outil
                '----------------------
                AjoutTools(SvgImageCollection1, m_colorOutil, TileControl1, odos, tabDroitMenu)

                TileControl1.EndUpdate()

            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Entry point for building the tile menu. In SMS mode it hands everything to InitTuileSMS;
        ''' otherwise it runs the same sequence with rights read from the user's profile.
        ''' </summary>
        Public Shared Sub InitTuile(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal odos As DOSSIER, ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByRef m_navbar As DevExpress.XtraNavBar.NavBarControl, ByRef TileControl1 As DevExpress.XtraEditors.TileControl)

            ' The SMS branch replaces the whole non-SMS body, including its own font,
            ' memoriserMenu and Load steps, so none of them run twice.
            If GlobModeSMS Then
                InitTuileSMS(uow, odos, SvgImageCollection1, m_navbar, TileControl1)
            Else
                Try
                    If globNiveauHighDPI >= 1 Then
                        myFont = New Font("Verdana", 8)
                    Else
                        myFont = New Font("Verdana", 8)
                    End If

                    memoriserMenu(uow, m_navbar)

                    Load(uow, odos, TileControl1)

                    TileControl1.Groups.Clear()

                    ' Nothing for the two administrator profiles, which every builder reads as
                    ' full access. Otherwise it holds the menuItem names of the profile's active
                    ' rows whose OrdreTuile is above 0.
                    Dim tabDroitMenu As ArrayList = getVerifDroitsTuile(uow)
                    TileControl1.BeginUpdate()
                    ' 1 Groupe : Structure
                    '----------------------
                    AjoutStructure(uow, SvgImageCollection1, m_colorStruc, TileControl1, tabDroitMenu)

                    ' 2 Groupe : Gestion
                    '----------------------
                    AjoutGestion(uow, odos, m_navbar, SvgImageCollection1, m_colorGestion, TileControl1, tabDroitMenu)

                    ' 3 Groupe : Analyse
                    '----------------------
                    AjoutAnalyse(SvgImageCollection1, m_colorAnalyse, TileControl1, tabDroitMenu, odos)

                    ' 4 Groupe : Outil
                    '----------------------
                    AjoutTools(SvgImageCollection1, m_colorOutil, TileControl1, odos, tabDroitMenu)

                    TileControl1.EndUpdate()

                Catch ex As Exception
                    LogMsg(ex)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Acts only when a DOSSIER is given. The tile control's caption becomes its activity
        ''' label, and GlobTactile is set from ecranTactil for "Vente". With odos Nothing, both are
        ''' left unchanged.
        ''' </summary>
        Public Shared Sub Load(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal odos As DOSSIER, ByVal TileControl1 As DevExpress.XtraEditors.TileControl)
            Dim myTitre As String = ""
            Try

                If Not IsNothing(odos) Then
                    TileControl1.Text = odos.dos_Activite
                    GlobTactile = odos.ecranTactil(uow, "Vente")
                End If
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub
        ''' <summary>
        ''' Builds a title naming the user and their sites: the principal site first, marked
        ''' "(principal)", then the secondary sites joined with " - ". It returns an empty string
        ''' when no user code is set, when the DOSSIER does not use per-site rights, or after an
        ''' exception has been logged.
        ''' </summary>
        Public Shared Function getSiteUser(ByVal UnitOfWork1 As DevExpress.Xpo.UnitOfWork, ByVal odos As DOSSIER) As String
            Dim MyResultTitleSite As String = ""
            Dim lstSite As XPCollection(Of UTILISATEUR_SITE) = New XPCollection(Of UTILISATEUR_SITE)(UnitOfWork1)
            Dim strSitePrincipal = ""
            Dim strSiteSecondaire = ""

            Try
                If Not String.IsNullOrEmpty(GlobCodeUtilisateur) Then
                    ' odos must not be Nothing here. A Nothing value throws inside the Try, and
                    ' the method then returns an empty string.
                    If odos.soc_droitsParSite Then
                        ' Only the user's active site links are read. The Criteria is assigned
                        ' before Count is read, so the collection loads with this filter.
                        lstSite.Criteria = CriteriaOperator.And(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur),
                                                            New BinaryOperator("usi_actif", True))
                        If lstSite.Count > 0 Then
                            For Each ousite As UTILISATEUR_SITE In lstSite
                                ' If several active links are flagged principal, each one
                                ' overwrites strSitePrincipal, and the last one enumerated wins.
                                If ousite.usi_principal Then
                                    strSitePrincipal = ousite.sit_code.sit_libelle
                                Else
                                    ' Every secondary label is followed by " - ", which leaves a
                                    ' three-character tail to trim below.
                                    strSiteSecondaire = strSiteSecondaire & ousite.sit_code.sit_libelle & " - "
                                End If

                            Next
                        End If

                        If Not String.IsNullOrEmpty(strSiteSecondaire) Then
                            ' Trims that tail. For two secondaries B and C, the text "B - C - " (8
                            ' characters) is cut to its first 5 characters, "B - C".
                            strSiteSecondaire = strSiteSecondaire.Substring(0, strSiteSecondaire.Length - 3)
                            If Not String.IsNullOrEmpty(strSitePrincipal) Then
                                ' Example: principal A with secondaries B and C gives the user
                                ' name followed by " Site(s) : A (principal) - B - C".
                                MyResultTitleSite = GlobNomUtilisateur & " Site(s) : " & strSitePrincipal & " (principal)" & " - " & strSiteSecondaire
                            Else
                                MyResultTitleSite = GlobNomUtilisateur & " Site(s) : " & strSiteSecondaire
                            End If
                        Else
                            ' Reached when there are no secondaries. The principal label, which
                            ' may be empty, is printed directly followed by "(principal)".
                            MyResultTitleSite = GlobNomUtilisateur & " Site(s) : " & strSitePrincipal & "(principal)"
                        End If
                    End If
                End If
                Return MyResultTitleSite
            Catch ex As Exception
                LogMsg(ex)
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Adds the Structure group from the rights list. structureFull starts True and means every
        ''' tile is shown. Nothing keeps it True. A non-empty list always ends with it False, even
        ''' when none of its names belong to this group, so only the named tiles are built. An empty
        ''' but non-Nothing list skips the loop and leaves it True, so that list also shows every
        ''' tile.
        ''' </summary>
        Public Shared Sub AjoutStructure(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByVal m_colorStruc As System.Drawing.Color, ByVal TileControl1 As DevExpress.XtraEditors.TileControl, ByVal tabDroitMenu As ArrayList)
            Dim TileItem1 As DevExpress.XtraEditors.TileItem
            Dim structureFull As Boolean = True
            Dim AjoutArticle As Boolean = False
            Dim AjoutClient As Boolean = False
            Dim AjoutFournisseur As Boolean = False
            Dim AjoutFamille As Boolean = False
            Dim AjoutUnite As Boolean = False
            Dim AjoutAllergene As Boolean = False
            Dim AjoutValeurNutri As Boolean = False
            Dim AjoutAttributs As Boolean = False
            If Not IsNothing(tabDroitMenu) Then
                If tabDroitMenu.Count > 0 Then
                    For i As Integer = 0 To tabDroitMenu.Count - 1
                        ' Each entry is compared by its ToString text, which must match the menu
                        ' name exactly. Unknown names are ignored, which lets one list serve all
                        ' four builders.
                        Select Case tabDroitMenu.Item(i).ToString
                            Case "NavBarArticle"
                                AjoutArticle = True
                                structureFull = False
                            Case "NavBarClient"
                                AjoutClient = True
                                structureFull = False
                            Case "NavBarFournisseur"
                                AjoutFournisseur = True
                                structureFull = False
                            Case "NavBarFamille"
                                AjoutFamille = True
                                structureFull = False
                            Case "NavBarArtUnite"
                                AjoutUnite = True
                                structureFull = False
                            Case "NavBarAllergene"
                                AjoutAllergene = True
                                structureFull = False
                            Case "NavBarValeurNutri"
                                AjoutValeurNutri = True
                                structureFull = False
                            Case "NavBarAttribut"
                                AjoutAttributs = True
                                structureFull = False
                        End Select
                    Next
                    ' Clears the full flag for any non-empty list. Example: a list holding only
                    ' "NavBarCommande" matches nothing here, leaves every Ajout flag False, and so
                    ' adds no Structure group.
                    If structureFull Then
                        structureFull = False
                    End If
                End If
            Else
                structureFull = True
            End If
            ' The group is only created and added when at least one of these conditions holds, so
            ' no empty Structure group is left in the control.
            If AjoutArticle = True Or AjoutClient = True Or AjoutFournisseur = True Or AjoutFamille = True Or AjoutUnite = True Or AjoutAllergene = True Or AjoutValeurNutri = True Or structureFull = True Then

                Dim gStruc As TileGroup = New TileGroup
                gStruc.Name = "Structure"
                gStruc.Text = "Structure"

                If AjoutArticle = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    ' Articles is the only wide tile in this group.
                    TileItem1.ItemSize = TileItemSize.Wide
                    TileItem1.Text = "Articles"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    TileItem1.Tag = "NavBarArticle"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    ' Each image index is guarded by a Count check. A collection that is too short
                    ' gives a tile without an image instead of an exception; this tile needs at
                    ' least six images.
                    If SvgImageCollection1.Count > 5 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(5)
                    End If
                    ' One element is added and aligned so that the image sits to the right of the
                    ' text and the content is centred. Every tile built in this class follows the
                    ' same pattern.
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                If AjoutClient = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    TileItem1.Text = "Clients"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    ' The Tag holds the rights name. verifDroitsTuile matches tiles to MENU_PROFIL
                    ' rows through it, so it must equal the menuItem string exactly.
                    TileItem1.Tag = "NavBarClient"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    If SvgImageCollection1.Count > 6 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(6)
                    End If
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                ' Fournisseurs is offered only without globModuleArticle, and Attributs below only
                ' with it, so the two tiles never appear together.
                If Not globModuleArticle Then
                    If AjoutFournisseur = True Or structureFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        TileItem1.Text = "Fournisseurs"
                        TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                        TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        TileItem1.Tag = "NavBarFournisseur"
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        If SvgImageCollection1.Count > 1 Then
                            TileItem1.ImageOptions.SvgImage = SvgImageCollection1(1)
                        End If
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        gStruc.Items.Add(TileItem1)
                    End If
                End If

                If AjoutFamille = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    TileItem1.Text = "Familles Article"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    TileItem1.Tag = "NavBarFamille"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    If SvgImageCollection1.Count > 4 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(4)
                    End If
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                If AjoutUnite = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    TileItem1.Text = "Unités"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    TileItem1.Tag = "NavBarArtUnite"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    If SvgImageCollection1.Count > 0 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(0)
                    End If
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                If AjoutAllergene = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    TileItem1.Text = "Allergènes"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    TileItem1.Tag = "NavBarAllergene"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    If SvgImageCollection1.Count > 2 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(2)
                    End If
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                If AjoutValeurNutri = True Or structureFull = True Then
                    TileItem1 = New DevExpress.XtraEditors.TileItem
                    TileItem1.Text = "Nutritionnels"
                    TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                    TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    TileItem1.Tag = "NavBarValeurNutri"
                    TileItem1.AppearanceItem.Normal.Font = myFont
                    If SvgImageCollection1.Count > 3 Then
                        TileItem1.ImageOptions.SvgImage = SvgImageCollection1(3)
                    End If
                    TileItem1.Elements.Add(New TileItemElement())
                    TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    gStruc.Items.Add(TileItem1)
                End If

                If globModuleArticle Then
                    If AjoutAttributs = True Or structureFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        TileItem1.Text = "Attributs"
                        TileItem1.AppearanceItem.Normal.BackColor = m_colorStruc
                        TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        TileItem1.Tag = "NavBarAttribut"
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        ' Attributs takes the highest image index used in this group and needs at
                        ' least eighteen images in the collection.
                        If SvgImageCollection1.Count > 17 Then
                            TileItem1.ImageOptions.SvgImage = SvgImageCollection1(17)
                        End If
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        gStruc.Items.Add(TileItem1)
                    End If
                End If
                ' Added only after the group is filled. Its position among the groups follows the
                ' order in which the Init methods call the builders.
                TileControl1.Groups.Add(gStruc)
            End If
        End Sub

        ''' <summary>
        ''' Gestion tiles are built from MENU rows through creationTuile. Some need an option on top
        ''' of the right: Appro needs soc_afficheApproParSite, Facture and Avoir need
        ''' globModeFacturation, SynchroWeb needs globPrestashop. With globModuleArticle, only
        ''' Commande, HistoSMS and SynchroWeb can appear.
        ''' </summary>
        Public Shared Sub AjoutGestion(ByVal UnitOfWork1 As DevExpress.Xpo.UnitOfWork, ByVal odos As DOSSIER, ByVal m_navbar As DevExpress.XtraNavBar.NavBarControl, ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByVal m_colorGestion As System.Drawing.Color, ByRef TileControl1 As DevExpress.XtraEditors.TileControl, ByVal tabDroitMenu As ArrayList)
            Dim gestionFull As Boolean = True
            Dim AjoutSaisieCommande As Boolean = False
            Dim AjoutAppro As Boolean = False
            Dim AjoutCommandeAchat As Boolean = False
            Dim AjoutFacture As Boolean = False
            Dim AjoutAvoir As Boolean = False
            Dim AjoutCommunication As Boolean = False
            Dim AjoutSaisieDevis As Boolean = False
            Dim AjoutSMS As Boolean = False
            Dim AjoutHistoCde As Boolean = False
            Dim AjoutSynchroWEb As Boolean = False

            ' Applied to AppearanceGroupText of the whole control. Once this group is built, the
            ' header font of every group becomes Segoe UI 22, including Structure, which was added
            ' earlier.
            Dim mynewfont As Font = New Font("Segoe UI", 22)

            Try
                ' Same rights rules as AjoutStructure: Nothing or an empty list means every
                ' Gestion tile, and a non-empty list means only the names it contains.
                If Not IsNothing(tabDroitMenu) Then
                    If tabDroitMenu.Count > 0 Then
                        For i As Integer = 0 To tabDroitMenu.Count - 1
                            Select Case tabDroitMenu.Item(i).ToString
                                Case "NavBarCommande"
                                    AjoutSaisieCommande = True
                                    gestionFull = False
                                Case "NavBarAppro"
                                    AjoutAppro = True
                                    gestionFull = False
                                Case "NavBarCommandeAchat"
                                    AjoutCommandeAchat = True
                                    gestionFull = False
                                Case "NavBarSaisieDevis"
                                    AjoutSaisieDevis = True
                                    gestionFull = False
                                Case "NavBarCommunication"
                                    AjoutCommunication = True
                                    gestionFull = False
                                Case "NavBarHistoSMS"
                                    AjoutSMS = True
                                    gestionFull = False
                                    gestionFull = False
                                Case "NavBarHistoCde"
                                    AjoutHistoCde = True
                                    gestionFull = False
                                Case "NavBarAvoir"
                                    AjoutAvoir = True
                                    gestionFull = False
                                Case "NavBarFacture"
                                    AjoutFacture = True
                                    gestionFull = False
                                Case "NavBarSynchroWeb"
                                    AjoutSynchroWEb = True
                                    gestionFull = False
                            End Select
                        Next
                        If gestionFull Then
                            gestionFull = False
                        End If
                    End If
                Else
                    gestionFull = True
                End If

                If gestionFull = True Or AjoutSaisieCommande = True Or AjoutCommandeAchat = True Or AjoutHistoCde = True Or AjoutSaisieDevis = True Or AjoutCommunication = True Or AjoutSMS = True Or AjoutFacture = True Or AjoutAvoir = True Then
                    TileControl1.AppearanceGroupText.Font = mynewfont

                    Dim gGest As New TileGroup
                    gGest.Name = "Tuile"
                    gGest.Text = "Gestion"

                    If AjoutSaisieCommande = True Or gestionFull = True Then
                        ' Each Gestion tile is built from its MENU row, found by menuItem.
                        ' memoriserMenu creates those rows from the nav bar. When no row exists,
                        ' FindObject returns Nothing and creationTuile adds nothing.
                        Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarCommande"))
                        creationTuile(mn, gGest, odos, SvgImageCollection1)
                    End If

                    If Not globModuleArticle Then
                        If AjoutAppro = True Or gestionFull = True Then
                            ' The Appro row is looked up whether or not soc_afficheApproParSite is
                            ' set. The DOSSIER option alone then decides whether the tile is
                            ' added.
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarAppro"))
                            If odos.soc_afficheApproParSite Then
                                creationTuile(mn, gGest, odos, SvgImageCollection1)
                            End If
                        End If
                        If AjoutCommandeAchat = True Or gestionFull = True Then
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarCommandeAchat"))
                            creationTuile(mn, gGest, odos, SvgImageCollection1)
                        End If
                        If AjoutSaisieDevis = True Or gestionFull = True Then
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarSaisieDevis"))
                            creationTuile(mn, gGest, odos, SvgImageCollection1)
                        End If

                        If AjoutFacture = True Or gestionFull = True Then
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarFacture"))
                            ' Even with full access, Facture and Avoir below are built only in
                            ' invoicing mode.
                            If globModeFacturation Then
                                creationTuile(mn, gGest, odos, SvgImageCollection1)
                            End If
                        End If

                        If AjoutAvoir = True Or gestionFull = True Then
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarAvoir"))
                            If globModeFacturation Then
                                creationTuile(mn, gGest, odos, SvgImageCollection1)
                            End If
                        End If
                        If AjoutCommunication = True Or gestionFull = True Then
                            Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarCommunication"))
                            creationTuile(mn, gGest, odos, SvgImageCollection1)
                        End If
                    End If
                    If AjoutSMS = True Or gestionFull = True Then
                        Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarHistoSMS"))
                        creationTuile(mn, gGest, odos, SvgImageCollection1)
                    End If
                    If AjoutSynchroWEb = True Or gestionFull = True Then
                        Dim mn As ZenvaLin.ORDER.MENU = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", "NavBarSynchroWeb"))
                        If globPrestashop Then
                            creationTuile(mn, gGest, odos, SvgImageCollection1)
                        End If
                    End If
                    ' The Add comes last, so an exception in any lookup skips the whole group. If
                    ' every allowed tile is held back by its option, the group is still added with
                    ' no items.
                    TileControl1.Groups.Add(gGest)
                End If

            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Turns one MENU row into a Gestion tile. The caption comes from menuLibelle and the tag
        ''' from menuItem, while the size and image depend on words found in the caption. A Nothing
        ''' row adds nothing.
        ''' </summary>
        Public Shared Sub creationTuile(ByVal mn As ZenvaLin.ORDER.MENU, ByVal ogroup As TileGroup, ByVal odos As DOSSIER, ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection)
            Try
                Dim mitems As TileItem = New DevExpress.XtraEditors.TileItem()
                If Not IsNothing(mn) Then
                    mitems.Text = mn.menuLibelle
                    ' String.Contains is case-sensitive, so a caption with "commande" in lower
                    ' case keeps the default size and does not get the Commande image.
                    If mn.menuLibelle.Contains("Commande") = True Then
                        mitems.ItemSize = TileItemSize.Wide
                    End If
                    ' Synchro tiles become wide only in article-module mode.
                    If globModuleArticle Then
                        If mn.menuLibelle.Contains("Synchro") = True Then
                            mitems.ItemSize = TileItemSize.Wide
                        End If
                    End If
                    ' Uses the shared field, not the colour AjoutGestion received. The two hold
                    ' the same value only while the Init methods pass m_colorGestion.
                    mitems.AppearanceItem.Normal.BackColor = m_colorGestion
                    mitems.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                    mitems.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    mitems.AppearanceItem.Normal.Font = myFont

                    ' The first matching word wins, so the order of the tests matters. "Achat" is
                    ' tested before "Commande", so a caption such as "Commande Achat" gets index 8
                    ' instead of 7. These indexers have no Count guard: a collection that is too
                    ' short throws, the Catch logs it, and the tile is not added.
                    If mn.menuLibelle.Contains("Achat") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(8)
                    ElseIf mn.menuLibelle.Contains("Commande") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(7)
                    ElseIf mn.menuLibelle.Contains("Devis") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(9)
                    ElseIf mn.menuLibelle.Contains("SMS") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(10)
                    ElseIf mn.menuLibelle.Contains("Appro") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(13)
                    ElseIf mn.menuLibelle.Contains("Avoir") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(14)
                    ElseIf mn.menuLibelle.Contains("Facture") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(15)
                    ElseIf mn.menuLibelle.Contains("Synchro") = True Then
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(16)
                    Else
                        mitems.ImageOptions.SvgImage = SvgImageCollection1(11)
                    End If
                    mitems.Elements.Add(New TileItemElement())
                    mitems.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                    mitems.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                    ' The Tag is the nav bar item name that memoriserMenu stored as menuItem, so
                    ' it lines up with the names in the rights list.
                    mitems.Tag = mn.menuItem

                    ogroup.Items.Add(mitems)
                End If
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Adds the Analyse group, which never appears in article-module mode. Rights follow the
        ''' same full and restricted rules as the other builders, plus two gates from the DOSSIER:
        ''' the history tile needs soc_afficheHistoCde and the margin tile needs
        ''' soc_optTarifTheoFicheArt. Without a DOSSIER, both gates stay False.
        ''' </summary>
        Public Shared Sub AjoutAnalyse(ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByVal m_colorAnalyse As System.Drawing.Color, ByVal TileControl1 As DevExpress.XtraEditors.TileControl, ByVal tabDroitMenu As ArrayList, ByVal odoss As DOSSIER)
            Dim TileItem1 As DevExpress.XtraEditors.TileItem
            Dim analyseFull As Boolean = True
            Dim AjoutProduction As Boolean = False
            Dim AjoutAnalyseCommande As Boolean = False
            Dim AjoutDispo As Boolean = False
            Dim AjoutTDBCreate As Boolean = False
            Dim AjoutAccesTDB As Boolean = False
            Dim AjoutHistoCde As Boolean = False
            Dim AjoutAnalyseMarge As Boolean = False
            Dim soc_afficheHistoCde As Boolean = False
            ' New Boolean gives False, the same default as soc_afficheHistoCde above.
            Dim socOptTarifTheoFicheArt As New Boolean
            If odoss IsNot Nothing Then
                soc_afficheHistoCde = odoss.soc_afficheHistoCde
                socOptTarifTheoFicheArt = odoss.soc_optTarifTheoFicheArt
            End If
            Try
                If Not IsNothing(tabDroitMenu) Then
                    If tabDroitMenu.Count > 0 Then
                        For i As Integer = 0 To tabDroitMenu.Count - 1
                            Select Case tabDroitMenu.Item(i).ToString
                                Case "NavBarAnalyseProd"
                                    AjoutProduction = True
                                    analyseFull = False
                                Case "NavBarAnalyseCommande"
                                    AjoutAnalyseCommande = True
                                    analyseFull = False
                                Case "NavBarAnalyseDispo"
                                    AjoutDispo = True
                                    analyseFull = False
                                Case "NavBarDashboardCreator"
                                    AjoutTDBCreate = True
                                    analyseFull = False
                                Case "NavBarDashboard"
                                    AjoutAccesTDB = True
                                    analyseFull = False
                                Case "NavBarHistoCde"
                                    ' A HistoCde right counts only when the option is on;
                                    ' otherwise the entry is ignored. The check after the loop
                                    ' still clears analyseFull for any non-empty list, so a list
                                    ' holding only this name, with the option off, shows no tiles.
                                    If soc_afficheHistoCde Then
                                        AjoutHistoCde = True
                                        analyseFull = False
                                    End If
                                Case "NavBarCalculMarge"
                                    If socOptTarifTheoFicheArt Then
                                        AjoutAnalyseMarge = True
                                        analyseFull = False
                                    End If
                            End Select
                        Next
                        If analyseFull Then
                            analyseFull = False
                        End If
                    End If
                Else
                    analyseFull = True
                End If
                If Not globModuleArticle Then
                    If analyseFull = True Or AjoutAnalyseCommande = True Or AjoutDispo = True Or AjoutProduction = True Or AjoutAccesTDB = True Or AjoutTDBCreate = True Then
                        Dim gAnal As New TileGroup
                        gAnal.Name = "Analyse"
                        gAnal.Text = "Analyse"

                        If AjoutProduction = True Or analyseFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            ' Préparation des commandes becomes wide only when the history tile
                            ' cannot appear.
                            If soc_afficheHistoCde = False Then
                                TileItem1.ItemSize = TileItemSize.Wide
                            End If
                            TileItem1.Text = "Préparation des commandes"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                            TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.Tag = "NavBarAnalyseProd"
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            TileItem1.ImageOptions.SvgImage = My.Resources.AnalysePrepaCommande
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            gAnal.Items.Add(TileItem1)
                        End If

                        If AjoutHistoCde = True Or analyseFull = True Then
                            ' Even with full access, the history tile still needs the DOSSIER
                            ' option.
                            If soc_afficheHistoCde Then
                                TileItem1 = New DevExpress.XtraEditors.TileItem
                                TileItem1.Text = "Historique des commandes"
                                TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                                TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                                TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                                TileItem1.Tag = "NavBarHistoCde"
                                TileItem1.AppearanceItem.Normal.Font = myFont
                                If SvgImageCollection1.Count > 7 Then
                                    TileItem1.ImageOptions.SvgImage = SvgImageCollection1(7)
                                End If
                                TileItem1.Elements.Add(New TileItemElement())
                                TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                                TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                                gAnal.Items.Add(TileItem1)
                            End If
                        End If
                        If AjoutAnalyseCommande = True Or analyseFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            TileItem1.Text = "Analyse des commandes"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                            TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.Tag = "NavBarAnalyseCommande"
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            If SvgImageCollection1.Count > 13 Then
                                TileItem1.ImageOptions.SvgImage = SvgImageCollection1(12)
                            End If
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            gAnal.Items.Add(TileItem1)
                        End If

                        If AjoutDispo = True Or analyseFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            TileItem1.Text = "Analyse des disponibilités"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                            TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.Tag = "NavBarAnalyseDispo"
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            TileItem1.ImageOptions.SvgImage = My.Resources.AnalyseDispo
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            gAnal.Items.Add(TileItem1)
                        End If

                        If AjoutAnalyseMarge = True Or analyseFull = True Then
                            ' Even with full access, the margin tile still needs
                            ' soc_optTarifTheoFicheArt.
                            If socOptTarifTheoFicheArt Then
                                TileItem1 = New DevExpress.XtraEditors.TileItem
                                TileItem1.ItemSize = TileItemSize.Wide
                                TileItem1.Text = "Calcul des marges"
                                TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                                TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                                TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                                TileItem1.Tag = "NavBarCalculMarge"
                                TileItem1.AppearanceItem.Normal.Font = myFont
                                If SvgImageCollection1.Count > 12 Then
                                    TileItem1.ImageOptions.SvgImage = SvgImageCollection1(12)
                                End If
                                TileItem1.Elements.Add(New TileItemElement())
                                TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                                TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                                gAnal.Items.Add(TileItem1)
                            End If
                        End If

                        If AjoutTDBCreate = True Or analyseFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            TileItem1.Text = "Creation Tableau de bord"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                            TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            TileItem1.ImageOptions.SvgImage = My.Resources.AnalyseTdbCreation
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            TileItem1.Tag = "NavBarDashboardCreator"
                            ' The dashboard creator tile is built for any allowed user but added
                            ' only when the first command-line argument is exactly "/ADMIN". With
                            ' no arguments, the built tile is discarded.
                            If My.Application.CommandLineArgs.Count > 0 Then
                                Select Case My.Application.CommandLineArgs(0)
                                    Case "/ADMIN"
                                        gAnal.Items.Add(TileItem1)
                                End Select
                            End If
                        End If

                        If AjoutAccesTDB = True Or analyseFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            TileItem1.ItemSize = TileItemSize.Wide
                            TileItem1.Text = "Tableau de bord"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorAnalyse
                            TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            TileItem1.ImageOptions.SvgImage = My.Resources.AnalyseTdb
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            TileItem1.Tag = "NavBarDashboard"
                            gAnal.Items.Add(TileItem1)
                        End If

                        ' The group is added even when every allowed tile was held back. For
                        ' example, a list holding only NavBarDashboardCreator, run without
                        ' "/ADMIN", adds an empty Analyse group.
                        TileControl1.Groups.Add(gAnal)
                    End If
                End If
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Adds the Outils group using the same full and restricted rights rules. The Dossier tile
        ''' shows a logo instead of text, Télé maintenance, Mise à Jour and Sauvegarde use embedded
        ''' images, and the website tile needs globPrestashop.
        ''' </summary>
        Public Shared Sub AjoutTools(ByVal SvgImageCollection1 As DevExpress.Utils.SvgImageCollection, ByVal m_colorOutil As System.Drawing.Color, ByVal TileControl1 As DevExpress.XtraEditors.TileControl, ByVal odoss As DOSSIER, ByVal tabDroitMenu As ArrayList)
            Dim TileItem1 As DevExpress.XtraEditors.TileItem
            Dim outilFull As Boolean = True
            Dim ajoutDossier As Boolean = False
            Dim ajoutTeleMaintenac As Boolean = False
            Dim ajoutMAJ As Boolean = False
            Dim ajoutBackup As Boolean = False
            Dim AjoutSiteInternet As Boolean = False
            Try
                If Not IsNothing(tabDroitMenu) Then
                    If tabDroitMenu.Count > 0 Then
                        For i As Integer = 0 To tabDroitMenu.Count - 1
                            Select Case tabDroitMenu.Item(i).ToString
                                Case "NavBarDossier"
                                    ajoutDossier = True
                                    outilFull = False
                                Case "NavBarTelemaintenance"
                                    ajoutTeleMaintenac = True
                                    outilFull = False
                                Case "NavBarMAJ"
                                    ajoutMAJ = True
                                    outilFull = False
                                Case "NavBarSauvegarde"
                                    ajoutBackup = True
                                    outilFull = False
                                Case "NavBarSiteInternet"
                                    AjoutSiteInternet = True
                                    outilFull = False
                            End Select
                        Next
                        If outilFull Then
                            outilFull = False
                        End If
                    End If
                Else
                    outilFull = True
                End If
                If outilFull = True Or ajoutDossier = True Or ajoutTeleMaintenac = True Or ajoutMAJ = True Or ajoutBackup = True Or AjoutSiteInternet = True Then
                    Dim goutil As New TileGroup
                    goutil.Name = "Outils"
                    goutil.Text = "Outils"

                    If ajoutDossier = True Or outilFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        ' The Dossier tile is the only one with a light background and no caption;
                        ' its content is the logo.
                        TileItem1.AppearanceItem.Normal.BackColor = Color.WhiteSmoke
                        TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Gray
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        TileItem1.ItemSize = TileItemSize.Wide
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        ' Without a DOSSIER the tile is still added, just with no image.
                        If Not IsNothing(odoss) Then
                            'MAJ Logo
                            Dim oStream As MemoryStream = RalnonoFichierPartage.GetMemoryStream("LOGO")
                            ' Logo sources in order of priority: the shared file stored under
                            ' "LOGO", then the file at soc_CheminImage, then the embedded
                            ' resource. The stream is not closed here, because Image.FromStream
                            ' needs it open for as long as the image lives.
                            If Not IsNothing(oStream) Then
                                TileItem1.Image = Image.FromStream(oStream)
                                TileItem1.ImageScaleMode = TileItemImageScaleMode.ZoomWithinElement
                            Else
                                ' File.Exists returns False for an empty or invalid path, so a
                                ' DOSSIER with no path falls through to the embedded logo.
                                If File.Exists(odoss.soc_CheminImage) Then
                                    TileItem1.Image = Image.FromFile(odoss.soc_CheminImage)
                                    TileItem1.ImageScaleMode = TileItemImageScaleMode.ZoomWithinElement
                                Else
                                    TileItem1.Image = My.Resources.Logo_RALNONO_carré
                                    TileItem1.ImageScaleMode = TileItemImageScaleMode.ZoomWithinElement
                                End If
                            End If

                        End If
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        TileItem1.Tag = "NavBarDossier"
                        goutil.Items.Add(TileItem1)
                    End If

                    If ajoutTeleMaintenac = True Or outilFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        TileItem1.Text = "Télé maintenance"
                        TileItem1.AppearanceItem.Normal.BackColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.BorderColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        ' This tag is overwritten before the tile is added. The value that stays
                        ' is "NavBarTelemaintenance", which is the name the rights list uses.
                        TileItem1.Tag = "Télémaintenance"
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        TileItem1.ImageOptions.SvgImage = My.Resources.Telemaintenance
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        TileItem1.Tag = "NavBarTelemaintenance"
                        goutil.Items.Add(TileItem1)
                    End If

                    If ajoutMAJ = True Or outilFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        TileItem1.Text = "Mise à Jour"
                        TileItem1.AppearanceItem.Normal.BackColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.BorderColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        TileItem1.ImageOptions.SvgImage = My.Resources.update
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        TileItem1.Tag = "NavBarMAJ"
                        goutil.Items.Add(TileItem1)
                    End If

                    If ajoutBackup = True Or outilFull = True Then
                        TileItem1 = New DevExpress.XtraEditors.TileItem
                        ' Sauvegarde is wide only when globPrestashop is off, which is also
                        ' exactly when the website tile is not added.
                        If globPrestashop = False Then
                            TileItem1.ItemSize = TileItemSize.Wide
                        End If
                        TileItem1.Text = "Sauvegarde Cloud"
                        TileItem1.AppearanceItem.Normal.BackColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.BorderColor = m_colorOutil
                        TileItem1.AppearanceItem.Normal.Font = myFont
                        TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                        TileItem1.ImageOptions.SvgImage = My.Resources.databaseSave
                        TileItem1.Elements.Add(New TileItemElement())
                        TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                        TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                        TileItem1.Tag = "NavBarSauvegarde"
                        goutil.Items.Add(TileItem1)
                    End If

                    ' The website tile depends on globPrestashop whatever the rights say, even
                    ' with full access.
                    If globPrestashop Then
                        If AjoutSiteInternet = True Or outilFull = True Then
                            TileItem1 = New DevExpress.XtraEditors.TileItem
                            TileItem1.Text = "Votre site internet"
                            TileItem1.AppearanceItem.Normal.BackColor = m_colorOutil
                            TileItem1.AppearanceItem.Normal.BorderColor = m_colorOutil
                            TileItem1.AppearanceItem.Normal.Font = myFont
                            TileItem1.AppearanceItem.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                            TileItem1.ImageOptions.SvgImage = My.Resources.bo_country_v92
                            TileItem1.Elements.Add(New TileItemElement())
                            TileItem1.Elements(0).ImageToTextAlignment = TileControlImageToTextAlignment.Right
                            TileItem1.Elements(0).ImageAlignment = TileItemContentAlignment.MiddleCenter
                            TileItem1.Tag = "NavBarSiteInternet"
                            goutil.Items.Add(TileItem1)
                        End If
                    End If

                    TileControl1.Groups.Add(goutil)

                End If
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Works on tiles already in the control: it hides every tile whose Tag is not among the
        ''' profile's active menu rights with OrdreTuile above 0. The two administrator profiles
        ''' jump to sortie and keep every tile as it is. It changes only Visible and never adds or
        ''' removes tiles, while getVerifDroitsTuile returns the same list for the builders to use.
        ''' </summary>
        Private Shared Sub verifDroitsTuile(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal TileControl1 As DevExpress.XtraEditors.TileControl)
            Dim ouser As UTILISATEUR = Nothing
            Try

                ouser = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", globCodeUtilisateur))
                If Not IsNothing(ouser) Then

                    If ouser.CodeProfil = SuiviProdEnum.Profil.Administrateur Then '-------------------------------- Groupe administrateur
                        'Nous n'appliquons aucune restriction a ce profil
                        GoTo sortie
                    End If
                    If ouser.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO Then '--------------------------------Groupe achat
                        'Nous n'appliquons aucune restriction a ce profil
                        GoTo sortie
                    End If

                    Dim crit As BinaryOperator = New BinaryOperator("codeProfil", ouser.CodeProfil)
                    Dim crit2 As BinaryOperator = New BinaryOperator("actif", True) 'Menu actif
                    ' Rows with OrdreTuile 0, such as those reorgTuile sets to 0, are left out, so
                    ' their tiles end up hidden.
                    Dim crit3 As BinaryOperator = New BinaryOperator("OrdreTuile", 0, BinaryOperatorType.Greater) '------------'Recup Menu que si construction tuile 

                    Using cmd As XPCollection(Of MENU_PROFIL) = New XPCollection(Of MENU_PROFIL)(uow, CriteriaOperator.And(crit, crit2, crit3))
                        Dim lst As ArrayList = New ArrayList
                        For Each oMenup As MENU_PROFIL In cmd
                            lst.Add(oMenup.menuItem)
                        Next

                        For Each o As TileGroup In TileControl1.Groups()
                            For Each oitem As TileItem In o.Items
                                ' ArrayList.Contains compares with Equals, so the Tag string must
                                ' match menuItem exactly. Every tile is set explicitly, so a tile
                                ' hidden earlier becomes visible again once its right is granted.
                                oitem.Visible = lst.Contains(oitem.Tag)
                            Next
                        Next
                    End Using
                End If
' Jump target for the administrator profiles; reaching it skips the filtering.
sortie:
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Fixed rights for SMS mode, the same for every user. Through the Ajout rules this gives a
        ''' Structure group with Clients only; a Gestion group (HistoSMS, and Communication only
        ''' when globModuleArticle is off); no Analyse group, since no entry belongs to it; and Outils
        ''' with Dossier, Télé maintenance and Sauvegarde.
        ''' </summary>
        Private Shared Function getTuileSMS(ByVal uow As DevExpress.Xpo.UnitOfWork) As ArrayList
            ' The order of the entries has no effect, because the builders only test whether a
            ' name is present.
            Dim tabDroitMenu As ArrayList = New ArrayList
            tabDroitMenu.Add("NavBarClient")
            tabDroitMenu.Add("NavBarHistoSMS")
            tabDroitMenu.Add("NavBarCommunication")
            tabDroitMenu.Add("NavBarTelemaintenance")
            tabDroitMenu.Add("NavBarSauvegarde")
            tabDroitMenu.Add("NavBarDossier")
            Return tabDroitMenu
        End Function

        ''' <summary>
        ''' Returns the rights list for the builders. Nothing means full access; otherwise the list
        ''' holds the menuItem names of the profile's active MENU_PROFIL rows whose OrdreTuile is
        ''' above 0.
        ''' </summary>
        Private Shared Function getVerifDroitsTuile(ByVal uow As DevExpress.Xpo.UnitOfWork) As ArrayList
            Dim ouser As UTILISATEUR = Nothing
            Try
                ouser = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", globCodeUtilisateur))
                If Not IsNothing(ouser) Then

                    ' Both administrator profiles return Nothing, which every builder reads as
                    ' show-all.
                    If ouser.CodeProfil = SuiviProdEnum.Profil.Administrateur Then '-------------------------------- Groupe administrateur
                        'Nous n'appliquons aucune restriction a ce profil
                        Return Nothing
                    End If
                    If ouser.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO Then '--------------------------------Groupe achat
                        'Nous n'appliquons aucune restriction a ce profil
                        Return Nothing
                    End If

                    Dim crit As BinaryOperator = New BinaryOperator("codeProfil", ouser.CodeProfil)
                    Dim crit2 As BinaryOperator = New BinaryOperator("actif", True) 'Menu actif
                    ' OrdreTuile > 0 ties the tile rights to reorgTuile: a row it has set to 0 is
                    ' not returned, so that tile is not built.
                    Dim crit3 As BinaryOperator = New BinaryOperator("OrdreTuile", 0, BinaryOperatorType.Greater) '------------'Recup Menu que si construction tuile 

                    ' Returning inside Using disposes the collection but not lst, which keeps the
                    ' menuItem values read from it. A profile with no matching row gives an empty
                    ' list, and the builders treat an empty list like Nothing.
                    Using cmd As XPCollection(Of MENU_PROFIL) = New XPCollection(Of MENU_PROFIL)(uow, CriteriaOperator.And(crit, crit2, crit3))
                        Dim lst As ArrayList = New ArrayList
                        For Each oMenup As MENU_PROFIL In cmd
                            lst.Add(oMenup.menuItem)
                        Next
                        Return lst
                    End Using
                End If
                Return Nothing
            Catch ex As Exception
                LogMsg(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Makes sure every item link in the nav bar has a MENU row keyed by its item name, with
        ''' its caption as the label. It then has every UTILISATEUR_PROFIL create its menu rights
        ''' through creerDroitsMenu. Running this before the builders is what lets AjoutGestion find
        ''' MENU rows for nav bar items.
        ''' </summary>
        Private Shared Sub memoriserMenu(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal oNavBarCtrl As DevExpress.XtraNavBar.NavBarControl)
            Dim oMnu As ZenvaLin.ORDER.MENU
            Try
                ' The profile collection is created here but enumerated only after all new MENU
                ' rows have been committed.
                Dim cmd As XPCollection(Of UTILISATEUR_PROFIL) = New XPCollection(Of UTILISATEUR_PROFIL)(uow)

                'Memoriser tout les menus de la nav bar
                For Each grp As NavBarGroup In oNavBarCtrl.Groups()
                    For Each mn As DevExpress.XtraNavBar.NavBarItemLink In grp.ItemLinks
                        ' Lookup is by ItemName, so an existing row is reused, and its label is
                        ' not refreshed when the caption changes.
                        oMnu = uow.FindObject(Of ZenvaLin.ORDER.MENU)(New BinaryOperator("menuItem", mn.ItemName))
                        If IsNothing(oMnu) Then
                            oMnu = New ZenvaLin.ORDER.MENU(uow, mn.ItemName, mn.Caption)
                            oMnu.Save()
                            ' Each new row is committed on its own. A failed commit is only
                            ' logged, and the loop goes on with the remaining items.
                            Try
                                uow.CommitChanges()
                            Catch ex As Exception
                                LogMsg(ex)
                            End Try
                        End If
                    Next
                Next


                ' Runs for every profile, not only the current user's, on each menu build.
                For Each u As UTILISATEUR_PROFIL In cmd
                    u.creerDroitsMenu(uow)
                Next
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End Sub

    End Class
End Namespace
