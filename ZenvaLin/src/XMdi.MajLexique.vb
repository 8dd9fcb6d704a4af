Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Animation
Imports DevExpress.Utils
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraBars

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Upserts one LEXIQUE row for each key below, then reloads the cached dictionary. Each block
    ''' looks the row up by lex_champ, creates it if it is missing, and then overwrites its caption,
    ''' description and lex_typechamp. Running this again therefore adds no second row for a key it
    ''' has already written. It also puts back the captions given here, replacing any edit made to
    ''' them in the database.
    ''' </summary>
    Public Sub MajLexique()
        ' MajDossier calls this between MajChamps and majTypeCateg, on the same UnitOfWork1 that
        ' the other steps commit through. Every failure is caught at the end of this method, so
        ' MajDossier goes on to its later steps even when an entry here fails. The first lookup or
        ' commit that throws ends this method. Entries written before it stay saved, and the ones
        ' after it stay unwritten until the next run.
        Try
            ' One variable is reused by every block. Each block reassigns it from its own lookup
            ' before changing anything, so a block never writes into the row of the block before
            ' it.
            Dim vChampLexc As LEXIQUE


            ' A BinaryOperator built from a property name and a value compares for equality, so
            ' the match is on the exact key string. The lookup ignores lex_table, so a key used by
            ' two tables resolves to one shared row. If several rows already hold the same key,
            ' FindObject returns one of them and only that one is updated.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_AFFICHEAPPROPARSITE"))
            ' When nothing is found the key is new and a row is created. Otherwise the existing
            ' row is reused, and only the fields set after End If change.
            If IsNothing(vChampLexc) Then
                ' A LEXIQUE built on UnitOfWork1 belongs to that unit of work and is inserted by
                ' its next CommitChanges. Until then it exists only in memory.
                vChampLexc = New LEXIQUE(UnitOfWork1)
                ' In these first blocks the table and key are set only when the row is created. An
                ' existing row found under the key keeps whatever lex_table it already has.
                vChampLexc.lex_table = "DOSSIER"
                ' The key stored on creation is the same literal that the lookup above searches
                ' for. That match is what lets the next run find this row instead of inserting
                ' another one. If the two strings differed, each run would add one more row.
                vChampLexc.lex_champ = "SOC_AFFICHEAPPROPARSITE"

            End If
            ' Caption and description are set outside the If, so existing rows also receive the
            ' current text on every run.
            vChampLexc.lex_LibelleClair = "Activer la tuile Approvisionement"
            ' Caption and description are literals in the code. Changing one here changes every
            ' existing database the next time this method runs, and any edit made to that text by
            ' other means is lost at that point.
            vChampLexc.lex_Description = "Description Activer la tuile Approvisionement fonctionne par site"
            ' Every entry written by this method gets this same lex_typechamp value.
            vChampLexc.lex_typechamp = "N ---"
            ' Committing after each entry puts the new row in the database before the next lookup
            ' runs. With its default criteria evaluation, FindObject reads the data store and does
            ' not see objects created but not yet committed in this unit of work. Two lookups of
            ' the same key with no commit between them would each create a row. Committing per
            ' entry also means a failure part way through leaves every earlier entry saved.
            UnitOfWork1.CommitChanges()


            ' Article code prefix flag. As in the first block, an existing row keeps its
            ' lex_table, so a row first stored under another table is not moved by this block.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_PREFIXEARTICLE"))
            ' Trace of two runs. On an empty LEXIQUE the lookup returns Nothing, a row is built
            ' and the commit below inserts it. On the next run the lookup returns that row, this
            ' branch is skipped, and only the text after End If is reassigned.
            If IsNothing(vChampLexc) Then
                ' A new LEXIQUE starts with its fields unset. The key and table are filled here,
                ' and the three assignments after End If complete the row before it is committed.
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                ' Only the key decides whether a later run finds this row. lex_table, caption and
                ' description can all change between runs without creating a second row.
                vChampLexc.lex_champ = "SOC_PREFIXEARTICLE"

            End If
            vChampLexc.lex_LibelleClair = "Préfixe du code article"
            vChampLexc.lex_Description = "Description Active le préfixe du code article"
            vChampLexc.lex_typechamp = "N ---"
            ' Once this commit returns, the row is in the database, so a failure in any later
            ' block can no longer undo it.
            UnitOfWork1.CommitChanges()

            ' Client code prefix, the second of three prefix keys. Each is looked up on its own
            ' full string, so the three keep separate rows even though they differ only in their
            ' last word.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_PREFIXECLIENT"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_PREFIXECLIENT"

            End If
            vChampLexc.lex_LibelleClair = "Préfixe du code client"
            vChampLexc.lex_Description = "Description Active le préfixe du code client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Supplier code prefix. The three prefix lookups are independent: a missing row for
            ' one key is created without affecting the other two.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_PREFIXEFOURNISSEUR"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_PREFIXEFOURNISSEUR"

            End If
            ' The three prefix captions differ only in the final noun. Changing one of them here
            ' leaves the other two rows unchanged.
            vChampLexc.lex_LibelleClair = "Préfixe du code fournisseur"
            vChampLexc.lex_Description = "Description Active le préfixe du code fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Order saving switch. SOC_SAUVEGARDERCDE and SOC_SAUVEGARDERPREPACDE in the next
            ' block share a prefix, but they are compared as whole strings, so neither lookup
            ' finds the other's row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_SAUVEGARDERCDE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_SAUVEGARDERCDE"

            End If
            vChampLexc.lex_LibelleClair = "Activer la sauvegarde des commandes"
            vChampLexc.lex_Description = "Description Activer la sauvegarde des commandes"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Order preparation saving switch. The retention delay and folder keys in the next two
            ' blocks are labelled alongside it.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_SAUVEGARDERPREPACDE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_SAUVEGARDERPREPACDE"

            End If
            vChampLexc.lex_LibelleClair = "Activer la sauvegarde préparation de commande"
            vChampLexc.lex_Description = "Description Activer la sauvegarde préparation de commande"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Retention delay label. The caption is much shorter than the key, because this method
            ' stores whatever caption it is given and derives nothing from the key text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_DELESTAGEREPERTOIREPREPACDE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_DELESTAGEREPERTOIREPREPACDE"

            End If
            vChampLexc.lex_LibelleClair = "Délai de conservation"
            vChampLexc.lex_Description = "Description Délai de conservation"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label for the preparation save folder. This method writes no folder path, only the
            ' caption and description of that setting.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_REPERTOIREPREPACDE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_REPERTOIREPREPACDE"

            End If
            vChampLexc.lex_LibelleClair = "Répertoire de sauvegarde préparation de commande"
            vChampLexc.lex_Description = "Description Répertoire de sauvegarde préparation de commande"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Per-site rights switch. It is one of the early DOSSIER blocks that set lex_table
            ' only when the row is created.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_DROITSPARSITE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_DROITSPARSITE"
            End If
            vChampLexc.lex_LibelleClair = "Activer les droits par site"
            vChampLexc.lex_Description = "Description Activer les droits par site"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Article-side margin calculation switch. It is the last DOSSIER block in which
            ' lex_table is written only on creation.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ACTIVECALCULMARGE"))
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "DOSSIER"
                vChampLexc.lex_champ = "SOC_ACTIVECALCULMARGE"
            End If
            vChampLexc.lex_LibelleClair = "Activer le calcul de marge coté article"
            vChampLexc.lex_Description = "Description Activer le calcul de marge coté article"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' ARTICLE column. As in the blocks above, lex_table is set only when the row is
            ' created.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PRIXVENTEHT"))
            ' The ARTICLE blocks further down assign lex_table after End If, but this one does
            ' not, so an existing ART_PRIXVENTEHT row keeps whatever table it holds.
            If IsNothing(vChampLexc) Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_table = "ARTICLE"
                vChampLexc.lex_champ = "ART_PRIXVENTEHT"
            End If
            vChampLexc.lex_LibelleClair = "Prix de vente HT"
            vChampLexc.lex_Description = "Description Prix de vente HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' This block tests with "Is Nothing" instead of IsNothing. Both are True only for a
            ' null reference, so the create-or-reuse choice works exactly as in the earlier
            ' blocks.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTC_QTESIMULE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                ' Only the key is set in this branch. The table is assigned after End If for new
                ' and existing rows alike, so a new row also ends up under ARTICLE_COMPOSANT.
                vChampLexc.lex_champ = "ARTC_QTESIMULE"
            End If
            ' From this block on, lex_table is assigned after End If. An existing row found under
            ' the key is therefore filed under the table named here on every run, whatever table
            ' it held before.
            vChampLexc.lex_table = "ARTICLE_COMPOSANT"
            ' Here the description states what the quantity is for instead of just repeating the
            ' caption after a prefix. Both strings are stored exactly as written.
            vChampLexc.lex_LibelleClair = "Qté simulation"
            vChampLexc.lex_Description = "Qté pour simuler un calcul de prix de revient"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Worked case: a database whose SOC_NBETIQUETTE row is stored under SITE keeps SITE
            ' after this run. A DOE_NBETIQUETTE row stored under SITE would move to DOCENTETE in
            ' the next block.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_NBETIQUETTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_NBETIQUETTE"
                ' Here the table is set only on creation, unlike the neighbouring blocks. An
                ' existing SOC_NBETIQUETTE row keeps its current lex_table.
                vChampLexc.lex_table = "DOSSIER"
            End If
            vChampLexc.lex_LibelleClair = "Nb Etiquette"
            ' The description calls this the default label count per order. That text is what
            ' tells it apart from the per-document count under DOCENTETE, whose caption is
            ' identical.
            vChampLexc.lex_Description = "Description Nb d'étiquette commande par défaut"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_NBETIQUETTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_NBETIQUETTE"
            End If
            ' DOE_NBETIQUETTE is a separate key from SOC_NBETIQUETTE. Both keep their own row even
            ' though they show the same caption.
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Nb Etiquette"
            vChampLexc.lex_Description = "Description Nombre d'étiquette"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Company name of a site. The SIT_ keys that follow cover the rest of the site
            ' identity: address, postcode and town, phone, fax, web site, mail and logo path.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_RAISONSOCIALE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_RAISONSOCIALE"
            End If
            ' Columns of SITE. Each caption and description is rewritten on every run.
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Raison sociale"
            vChampLexc.lex_Description = "Description Raison sociale"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' No block reads what another block wrote, so the position of a block has no effect on
            ' its row. The exception is a key written twice in one run, where the later text is
            ' the one kept.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_ADRESSE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_ADRESSE"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Adresse"
            vChampLexc.lex_Description = "Description Adresse"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Postcode and town share one key and one caption. The hyphen is part of the stored
            ' caption text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_CPVILLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_CPVILLE"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Code Postal - Ville"
            vChampLexc.lex_Description = "Description Code Postal - Ville"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Each SIT_ block is self-contained. Adding or removing one of them changes only the
            ' row for its own key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_TEL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_TEL"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Téléphone"
            vChampLexc.lex_Description = "Description Téléphone"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Fax label for a site. The row is written whether or not any site has a fax, because
            ' this method writes labels, not site data.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_FAX"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_FAX"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Fax"
            vChampLexc.lex_Description = "Description Fax"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The description here starts in lower case after its prefix. This method does not
            ' change the case of any text, so it is stored exactly that way.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_SITEINTERNET"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_SITEINTERNET"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Site internet"
            vChampLexc.lex_Description = "Description site internet"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' SIT_MAIL is a SITE column key. The mail server keys further down use the SITM_
            ' prefix and are different rows, including SITM_MAIL.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_MAIL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_MAIL"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Mail"
            vChampLexc.lex_Description = "Description mail"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Logo path label. The caption does not echo the key word for word, since captions are
            ' free text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_CHEMINIMAGE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_CHEMINIMAGE"
            End If
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Chemin logo"
            vChampLexc.lex_Description = "Description Chemin logo"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The "!KEY" suffix is part of the stored key. The lookup compares the whole string,
            ' so this key must be spelled exactly as the code reading the dictionary asks for it.
            ' Because the table is not part of the lookup, one row per key serves every table that
            ' uses the same key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CLI_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CLI_CODE!KEY"
            End If
            ' No other block in this method writes CLI_CODE!KEY, so after every run this row is
            ' filed under SITE.
            vChampLexc.lex_table = "SITE"
            vChampLexc.lex_LibelleClair = "Code Client"
            vChampLexc.lex_Description = "Description code client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Main-site flag of a user-site link. It is a different key from the bare PRINCIPAL
            ' written later under ARTICLE_FOURNISSEUR, so the two captions are stored separately.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "USI_PRINCIPAL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "USI_PRINCIPAL"
            End If
            ' Columns of UTILISATEUR_SITE.
            vChampLexc.lex_table = "UTILISATEUR_SITE"
            vChampLexc.lex_LibelleClair = "Principal"
            vChampLexc.lex_Description = "Description principal"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' SIT_CODE!KEY and any plain SIT_ key are different strings, so they are different
            ' rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SIT_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SIT_CODE!KEY"
            End If
            ' SIT_CODE!KEY is written only in this block, so its table ends up as UTILISATEUR_SITE
            ' on every run.
            vChampLexc.lex_table = "UTILISATEUR_SITE"
            vChampLexc.lex_LibelleClair = "Site"
            vChampLexc.lex_Description = "Description site"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of SITE_NUMAUTO.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITNUM_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITNUM_CODE"
            End If
            vChampLexc.lex_table = "SITE_NUMAUTO"
            ' "Code" is also the caption of LAB_CODE and CCV_CODE. Identical captions are allowed,
            ' because rows are told apart only by lex_champ.
            vChampLexc.lex_LibelleClair = "Code"
            vChampLexc.lex_Description = "Description code"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Numbering prefix label. SITNUM_PREFIXE and the SOC_PREFIXE keys at the start of the
            ' method are different strings, so their rows are different too.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITNUM_PREFIXE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITNUM_PREFIXE"
            End If
            vChampLexc.lex_table = "SITE_NUMAUTO"
            vChampLexc.lex_LibelleClair = "Préfixe"
            vChampLexc.lex_Description = "Description Préfixe"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Only the label of the date format is stored. No format pattern is written by this
            ' method.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITNUM_FORMATDATE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITNUM_FORMATDATE"
            End If
            vChampLexc.lex_table = "SITE_NUMAUTO"
            vChampLexc.lex_LibelleClair = "Format de la date"
            vChampLexc.lex_Description = "Description Format date"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label for the character count of automatic numbering. Like every entry, only its
            ' text is stored.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITNUM_NBRECARACT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITNUM_NBRECARACT"
            End If
            vChampLexc.lex_table = "SITE_NUMAUTO"
            vChampLexc.lex_LibelleClair = "Nbre de caractère"
            vChampLexc.lex_Description = "Description Nbre de caractère"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Within MajDossier, MajTypeDoc runs before this method and creates any missing
            ' DOCTYPE rows by dot_code. This entry only labels the key column that refers to them
            ' from SITE_NUMAUTO.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOT_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOT_CODE!KEY"
            End If
            vChampLexc.lex_table = "SITE_NUMAUTO"
            vChampLexc.lex_LibelleClair = "Type de document"
            vChampLexc.lex_Description = "Description Type de document"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of SITE_MAIL. Only caption and description text is stored in these rows,
            ' never the setting values themselves.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_MAILDESTINATAIRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_MAILDESTINATAIRE"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Mail destinataire"
            vChampLexc.lex_Description = "Description Mail destinataire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' SITM_MAIL under SITE_MAIL and SIT_MAIL under SITE are separate keys, each with its
            ' own caption and table.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_MAIL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_MAIL"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Mail"
            vChampLexc.lex_Description = "Description Mail"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Host label of the mail settings. FTP_HOTE later in the method is a separate key with
            ' the same caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_HOTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_HOTE"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Hôte"
            vChampLexc.lex_Description = "Description Hôte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Port label. FTP_PORT later is a separate key that shows the same caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_PORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_PORT"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Port"
            vChampLexc.lex_Description = "Description Port"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The key is spelled SMPT, while the caption reads SMTP. The lookup uses the key
            ' exactly as written here, so code that reads this entry from the dictionary must ask
            ' for this spelling.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_SMPTUSER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_SMPTUSER"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "SMTP Utilisateur"
            vChampLexc.lex_Description = "Description SMTP Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Password label of the mail settings. No password value is read or written by this
            ' method.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_SMPTMDP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_SMPTMDP"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "SMTP Mot de passe"
            vChampLexc.lex_Description = "Description SMTP Mot de passe"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Authentication switch label. It is stored under its own key, like every SITM_ entry.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_AUTHENTIFICATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_AUTHENTIFICATION"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "SMTP Authentification"
            vChampLexc.lex_Description = "Description SMTP Authentification"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Secure sending label. SITM_SANSOPTSECURITE, near the end of the method, is a
            ' separate key with its own caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_ENVOISECURISE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_ENVOISECURISE"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "SMTP Envoi sécurisé"
            vChampLexc.lex_Description = "Description SMTP Envoi sécurisé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' ARTICLE columns. From here on the table is rewritten on every run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_TAUXTVA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_TAUXTVA"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Taux de TVA"
            vChampLexc.lex_Description = "Description taux de TVA"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the article suspension flag. The caption wording is unrelated to the key
            ' text, which this method never uses to build captions.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_ISSUPP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_ISSUPP"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Mise en sommeil"
            vChampLexc.lex_Description = "Description Mise en sommeil"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' LAB_CODE!KEY under ARTICLE and LAB_CODE under LABO are different keys and get
            ' separate rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "LAB_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "LAB_CODE!KEY"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Laboratoire"
            vChampLexc.lex_Description = "Description Laboratoire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' This block ends without CommitChanges. If the LAB_LIBELLE lookup that follows
            ' throws, the LAB_CODE change is still pending in UnitOfWork1 when control reaches the
            ' Catch.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "LAB_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "LAB_CODE"
            End If
            vChampLexc.lex_table = "LABO"
            vChampLexc.lex_LibelleClair = "Code"
            vChampLexc.lex_Description = "Description code labo"
            vChampLexc.lex_typechamp = "N ---"
            ' No commit sits between this lookup and the one before it. The LAB_CODE changes stay
            ' pending in the unit of work and are saved by the commit that ends this block,
            ' together with LAB_LIBELLE.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "LAB_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "LAB_LIBELLE"
            End If
            vChampLexc.lex_table = "LABO"
            vChampLexc.lex_LibelleClair = "Laboratoire"
            vChampLexc.lex_Description = "Description Laboratoire"
            vChampLexc.lex_typechamp = "N ---"
            ' This single commit saves both LAB_CODE and LAB_LIBELLE. On an empty table, two rows
            ' are inserted here together. Their keys differ, so neither lookup could have matched
            ' the other's row anyway.
            UnitOfWork1.CommitChanges()

            ' Column of CLIENT.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CLI_REFUSSMS"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CLI_REFUSSMS"
            End If
            vChampLexc.lex_table = "CLIENT"
            ' SMS refusal flag label. It is the only CLIENT key before the EDI_ keys near the end
            ' of the method.
            vChampLexc.lex_LibelleClair = "Activer le refus SMS"
            vChampLexc.lex_Description = "Description Activer le refus SMS"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Settings flags of DOSSIER.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTFACTURATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTFACTURATION"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la facturation"
            vChampLexc.lex_Description = "Description Activer la facturation"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the simulation switch for articles. It is filed under DOSSIER like the
            ' other company-wide flags.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTSIMULATIONPRIX"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTSIMULATIONPRIX"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la simulation dans Article"
            vChampLexc.lex_Description = "Description Activer la simulation dans Article"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of CATEGORIE_COMPTABLE_VISU. Several keys here carry the "!KEY" suffix and
            ' are matched with it included.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_CODE!KEY"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Catégorie comptable"
            vChampLexc.lex_Description = "Description Catégorie comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_CODE!KEY"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            ' A short caption. The same text "TVA" is used again for TVA_LIBELLE under the TVA
            ' table, in a separate row.
            vChampLexc.lex_LibelleClair = "TVA"
            vChampLexc.lex_Description = "Description TVA"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_CODE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_CODE!KEY"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Type de catégorie comptable"
            vChampLexc.lex_Description = "Description Type de catégorie comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Here the caption is just "Code", while the description says "Code interne". The two
            ' fields are independent strings.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCV_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCV_CODE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Code"
            vChampLexc.lex_Description = "Description Code interne"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The description lists screen types in parentheses. That is plain stored text, and
            ' nothing here parses it.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCV_TYPE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCV_TYPE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Type"
            vChampLexc.lex_Description = "Description type écran (ARTICLE,FAMILLE)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The CCV_, TYC_, TVA_ and CCO_ groups each write their own USER, DATECREATION and
            ' DATEMODIF keys, so each table keeps separate audit captions. The bare DATECREATION
            ' and DATEMODIF keys later are two more independent rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCV_USER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCV_USER"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Utilisateur"
            vChampLexc.lex_Description = "Description Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCV_DATECREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCV_DATECREATION"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Création le"
            vChampLexc.lex_Description = "Description Création le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCV_DATEMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCV_DATEMODIF"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE_VISU"
            vChampLexc.lex_LibelleClair = "Modifié le"
            vChampLexc.lex_Description = "Description Modifié le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' A DOSSIER flag written between accounting blocks. Its table is assigned after End
            ' If, like its neighbours, so it is filed under DOSSIER on every run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_BLOQUECODECLIENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_BLOQUECODECLIENT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Bloquer code client"
            vChampLexc.lex_Description = "Description Bloquer code client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' TYPE_CATEGORIE_COMPTABLE. TYC_CODE here and TYC_CODE!KEY under
            ' CATEGORIE_COMPTABLE_VISU are different strings, so each gets its own row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_CODE"
            End If
            vChampLexc.lex_table = "TYPE_CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Code interne"
            vChampLexc.lex_Description = "Description code type catégorie comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Abbreviated caption, stored exactly as written.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_LIBELLE"
            End If
            vChampLexc.lex_table = "TYPE_CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Type de catég. comptable"
            vChampLexc.lex_Description = "Description Type de catég. comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_USER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_USER"
            End If
            vChampLexc.lex_table = "TYPE_CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Utilisateur"
            vChampLexc.lex_Description = "Description Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_DATECREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_DATECREATION"
            End If
            vChampLexc.lex_table = "TYPE_CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Création le"
            vChampLexc.lex_Description = "Description Création le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TYC_DATEMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TYC_DATEMODIF"
            End If
            vChampLexc.lex_table = "TYPE_CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Modifié le"
            vChampLexc.lex_Description = "Description Modifié le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of TVA. TVA_CODE and TVA_CODE!KEY are likewise separate rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_LIBELLE"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "TVA"
            vChampLexc.lex_Description = "Description TVA"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' TVA_TAUX and ART_TAUXTVA show the same caption, "Taux de TVA", but they are separate
            ' keys under separate tables.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_TAUX"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_TAUX"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Taux de TVA"
            vChampLexc.lex_Description = "Description Taux de TVA"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Tax code label of a VAT rate. It is the only key in this method that uses this
            ' wording.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_CODETAXE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_CODETAXE"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Code taxe"
            vChampLexc.lex_Description = "Description Code taxe"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_USER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_USER"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Utilisateur"
            vChampLexc.lex_Description = "Description Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_DATECREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_DATECREATION"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Création le"
            vChampLexc.lex_Description = "Description Création le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_DATEMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_DATEMODIF"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Modifié le"
            vChampLexc.lex_Description = "Description Modifié le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Written last in the TVA group. No other block writes TVA_CODE, so its place in the
            ' order changes nothing.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TVA_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TVA_CODE"
            End If
            vChampLexc.lex_table = "TVA"
            vChampLexc.lex_LibelleClair = "Code interne"
            vChampLexc.lex_Description = "Description Code interne"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of CATEGORIE_COMPTABLE. CCO_LIBELLE and the other CCO_ keys are separate
            ' from CCO_CODE!KEY.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_LIBELLE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Catég. comptable"
            vChampLexc.lex_Description = "Description Catég. comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' "Ordre" is also the caption of ARTE_ORDRE. The two keys are separate rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_ORDRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_ORDRE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Ordre"
            vChampLexc.lex_Description = "Description Ordre"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' First of two identical writes of this key. On a database without the row, this block
            ' inserts it and the next block then finds it, so one row results, not two.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_FRANCHISE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_FRANCHISE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Franchise"
            vChampLexc.lex_Description = "Description Franchise"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Same key and same values as the block before. That block has already committed, so
            ' this lookup finds the row and rewrites it with identical text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_FRANCHISE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_FRANCHISE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Franchise"
            vChampLexc.lex_Description = "Description Franchise"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Account labels of an accounting category. The port, discount, default and
            ' early-payment accounts each have their own key and row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_COMPTEPORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_COMPTEPORT"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Compte port"
            vChampLexc.lex_Description = "Description Compte port"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_COMPTEREMISE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_COMPTEREMISE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Compte remise"
            vChampLexc.lex_Description = "Description Compte remise"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_COMPTEPARDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_COMPTEPARDEFAUT"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Compte par défaut"
            vChampLexc.lex_Description = "Description Compte par défaut"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_COMPTEESCOMPTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_COMPTEESCOMPTE"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Compte escompte"
            vChampLexc.lex_Description = "Description Compte escompte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_USER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_USER"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Utilisateur"
            vChampLexc.lex_Description = "Description Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_DATECREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_DATECREATION"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Création le"
            vChampLexc.lex_Description = "Description Création le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CCO_DATEMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CCO_DATEMODIF"
            End If
            vChampLexc.lex_table = "CATEGORIE_COMPTABLE"
            vChampLexc.lex_LibelleClair = "Modifié le"
            vChampLexc.lex_Description = "Description Modifié le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'ARTICLE_ETAPE
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTE_ETAPE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ARTE_ETAPE"
            End If
            vChampLexc.lex_table = "ARTICLE_ETAPE"
            vChampLexc.lex_LibelleClair = "Etape"
            vChampLexc.lex_Description = "Description Etape menu"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTE_ORDRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ARTE_ORDRE"
            End If
            vChampLexc.lex_table = "ARTICLE_ETAPE"
            vChampLexc.lex_LibelleClair = "Ordre"
            vChampLexc.lex_Description = "Description Ordre"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' ARTE_COULEUR and the dotted DOL_ETAPECOMPOSANT.ARTE_COULEUR under DOCLIGNE are
            ' separate rows, even though the dotted key ends with this name.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTE_COULEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ARTE_COULEUR"
            End If
            vChampLexc.lex_table = "ARTICLE_ETAPE"
            vChampLexc.lex_LibelleClair = "Couleur"
            vChampLexc.lex_Description = "Description Couleur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Quantity check label of a step. Its table is rewritten to ARTICLE_ETAPE on every
            ' run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTE_CONTROLEQTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ARTE_CONTROLEQTE"
            End If
            vChampLexc.lex_table = "ARTICLE_ETAPE"
            vChampLexc.lex_LibelleClair = "Contrôle Qté"
            vChampLexc.lex_Description = "Description Contrôle Qté"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'ARTICLE_COMPOSANT
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ARTC_ETAPE!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ARTC_ETAPE!KEY"
            End If
            vChampLexc.lex_table = "ARTICLE_COMPOSANT"
            vChampLexc.lex_LibelleClair = "Etape"
            vChampLexc.lex_Description = "Description Etape"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'DOCLIGNE
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_ETAPECOMPOSANT!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_ETAPECOMPOSANT!KEY"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Etape"
            vChampLexc.lex_Description = "Description Etape"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' A dotted key is stored and matched as one literal string. Nothing here splits or
            ' follows the path.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_ETAPECOMPOSANT.ARTE_COULEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_ETAPECOMPOSANT.ARTE_COULEUR"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Couleur"
            vChampLexc.lex_Description = "Description Etape couleur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'DOSSIER
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_REPERTOIREEDITION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_REPERTOIREEDITION"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Répertoire édition"
            vChampLexc.lex_Description = "Description Répertoire édition"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' DOCENTETE flags: invoiced, validated, and the order number used for the invoice.
            ' Each has its own key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_FACTUREVENTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_FACTUREVENTE"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Facturé"
            vChampLexc.lex_Description = "Description Facturé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_ESTDOCVALIDE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_ESTDOCVALIDE"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Document validé"
            vChampLexc.lex_Description = "Description Document validé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_CDE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_CDE"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "N° CDE pour facture"
            vChampLexc.lex_Description = "Description N° CDE pour facture"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'ARTICLE
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_VENTECHOIX"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_VENTECHOIX"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Activer l'écran multi-choix en vente"
            vChampLexc.lex_Description = "Description l'écran multi-choix en vente"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'DOSSIER
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_FILTREPARCODEART"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_FILTREPARCODEART"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer le filtre par code Art"
            vChampLexc.lex_Description = "Description Activer le filtre par code Art"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MAILAVECSIGNATURE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MAILAVECSIGNATURE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Mail avec signature"
            vChampLexc.lex_Description = "Description Mail avec signature"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The number in parentheses in the description is part of the stored text. Nothing in
            ' this method reads it as a value.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_TEMPOREQUETE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_TEMPOREQUETE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Tempo des requêtes"
            vChampLexc.lex_Description = "Description Tempo des requêtes (300)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' This key is written again further down with another caption and description. That
            ' later write is the one left after the method ends.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_NBRECARACTCOMPTECOMPTABLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_NBRECARACTCOMPTECOMPTABLE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Nbre de caractère pour les comptes comptable"
            vChampLexc.lex_Description = "Description Nbre de caractère pour les comptes comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' This key is also written again further down. The later caption and description
            ' replace the ones set here.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ECHEANCEPARDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ECHEANCEPARDEFAUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Condition de réglement par défaut"
            vChampLexc.lex_Description = "Description Condition de réglement par défaut"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Touch-screen-by-profile switch. The two blocks after it label the individual sale
            ' and purchase touch screens.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_TACTILVIAPROFIL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_TACTILVIAPROFIL"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les écrans tactils via les profils"
            vChampLexc.lex_Description = "Description Activer les écrans tactils via les profils"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'UITLISATEUR_PROFIL
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TACTILVENTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TACTILVENTE"
            End If
            vChampLexc.lex_table = "UITLISATEUR_PROFIL"
            vChampLexc.lex_LibelleClair = "Activer l'écran tactil vente"
            vChampLexc.lex_Description = "Description Activer Activer l'écran tactil vente"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()
            ' Same pattern for the purchase touch screen. The description text, including its
            ' repeated word, is stored exactly as written.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "TACTILACHAT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "TACTILACHAT"
            End If
            vChampLexc.lex_table = "UITLISATEUR_PROFIL"
            vChampLexc.lex_LibelleClair = "Activer l'écran tactil achat"
            vChampLexc.lex_Description = "Description Activer Activer l'écran tactil achat"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Switch for theoretical prices of composite articles. It is a DOSSIER flag like its
            ' neighbours.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTTARIFTHEOFICHEART"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTTARIFTHEOFICHEART"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les tarifs théoriques art. composé"
            vChampLexc.lex_Description = "Description Activer les tarifs théoriques art. composé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Start of a group of ARTICLE cost and price keys: real and theoretical margin
            ' percentages, selling prices with and without tax, total after loss, loss percentage
            ' and cost price. Each key is its own row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CMREELPOURC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CMREELPOURC"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "% C.M. réel"
            vChampLexc.lex_Description = "Description % C.M. réel"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PVTREELTTC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PVTREELTTC"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "P.V. réel TTC"
            vChampLexc.lex_Description = "Description P.V. réel TTC"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PVTHEOTTC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PVTHEOTTC"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "P.V. théorique TTC"
            vChampLexc.lex_Description = "Description P.V. théorique TTC"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' The caption "Taux TVA" differs from the "Taux de TVA" caption of ART_TAUXTVA. The
            ' two keys are independent.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_TVATHEO"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_TVATHEO"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Taux TVA"
            vChampLexc.lex_Description = "Description Taux TVA"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PVTHEOHT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PVTHEOHT"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "P.V. théorique H.T."
            vChampLexc.lex_Description = "Description P.V. théorique H.T."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()



            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CMTHEOPOURC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CMTHEOPOURC"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "% C.M. théorique"
            vChampLexc.lex_Description = "Description % C.M. théorique"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' The dotted key ART_CODE.ART_TOTALTHEOAPRESPERTEHT under ZTMP_CALCULMARGE is a
            ' different row, captioned "Prix de revient HT".
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_TOTALTHEOAPRESPERTEHT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_TOTALTHEOAPRESPERTEHT"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Total théorique après perte HT"
            vChampLexc.lex_Description = "Description Total théorique après perte HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PERTEPOURC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PERTEPOURC"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "% perte"
            vChampLexc.lex_Description = "Description % perte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Cost price label. Its key is distinct from the dotted ZTMP_CALCULMARGE keys that
            ' show a similar caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PRIXREVIENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PRIXREVIENT"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Prix de revient"
            vChampLexc.lex_Description = "Description Prix de revient"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Switch for joining label and price. It is filed under DOSSIER.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_LIBELLEWEB"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_LIBELLEWEB"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la concaténation libellé + prix"
            vChampLexc.lex_Description = "Description Activer la concaténation libellé + prix"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Spelled PREFIX without a final E, unlike the SOC_PREFIXE keys at the start. Lookups
            ' use the exact string, so the two spellings are not interchangeable.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_PREFIXCOMPTABLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_PREFIXCOMPTABLE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Préfix comptable"
            vChampLexc.lex_Description = "Description Préfix comptable"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Second write of SOC_ECHEANCEPARDEFAUT in this run. It finds the row committed
            ' earlier and replaces its caption and description, so these values are the ones that
            ' stay.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ECHEANCEPARDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ECHEANCEPARDEFAUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Echéance par défaut"
            vChampLexc.lex_Description = "Description Echéance par défaut"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Second write of SOC_NBRECARACTCOMPTECOMPTABLE. The earlier commit makes this lookup
            ' find that row, and this text replaces the earlier one.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_NBRECARACTCOMPTECOMPTABLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_NBRECARACTCOMPTECOMPTABLE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Nbre de caract. pour les comptes comptables"
            vChampLexc.lex_Description = "Description Nbre de caract. pour les comptes"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ALLERGENEWEB"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ALLERGENEWEB"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les allergènes sur le Web"
            vChampLexc.lex_Description = "Description Activer les allergènes sur le Web"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Switch for forcing attribute unit prices. The next two blocks label the computed and
            ' forced prices under ARTICLE_VALEUR_ATTRIBUT.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_FORCERPRIXATTRIBUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_FORCERPRIXATTRIBUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer le forçage des PU des attributs"
            vChampLexc.lex_Description = "Description Activer le forçage des PU des attributs"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Computed and forced unit prices are separate keys. Only their captions differ by the
            ' final word.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ATV_CALCPRIXUNITAIRETTC"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ATV_CALCPRIXUNITAIRETTC"
            End If
            vChampLexc.lex_table = "ARTICLE_VALEUR_ATTRIBUT"
            vChampLexc.lex_LibelleClair = "P.U.TTC Calculé"
            vChampLexc.lex_Description = "Description P.U.TTC Calculé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ATV_PRIXUNITAIRETTCFORCE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ATV_PRIXUNITAIRETTCFORCE"
            End If
            vChampLexc.lex_table = "ARTICLE_VALEUR_ATTRIBUT"
            vChampLexc.lex_LibelleClair = "P.U.TTC Forcé"
            vChampLexc.lex_Description = "Description P.U. TTC Forcé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Order history tile switch. Only its label is stored here.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_AFFICHEHISTOCDE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_AFFICHEHISTOCDE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Afficher la tuile historique des Cdes"
            vChampLexc.lex_Description = "Description Afficher la tuile historique des Cdes"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTANALYSENIVEAUDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTANALYSENIVEAUDEFAUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Analyse sur un niveau par défaut (Art cp.)"
            vChampLexc.lex_Description = "Description Analyse sur un niveau par défaut (Art.)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTGESTIONDECLINAISON"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTGESTIONDECLINAISON"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la gestion des déclinaisons en vente"
            vChampLexc.lex_Description = "Description Activer la gestion des déclinaisons en vente"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Demo switch label. Writing this row sets no demo mode; only text is stored.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTDEMO"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTDEMO"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la démo"
            vChampLexc.lex_Description = "Description Activer la démo"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Dotted key filed under DOCENTETE. It is matched as one literal string, separate from
            ' any plain DOE_REGLE key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_CODE.DOE_REGLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_CODE.DOE_REGLE"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Réglée"
            vChampLexc.lex_Description = "Description Réglée"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Three-part dotted key. It is a separate row from LAB_LIBELLE under LABO even though
            ' both show "Laboratoire".
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODE.LAB_CODE.LAB_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODE.LAB_CODE.LAB_LIBELLE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Laboratoire"
            vChampLexc.lex_Description = "Description Laboratoire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTRECHERCHEVILLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTRECHERCHEVILLE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active la recherche CP + Ville"
            vChampLexc.lex_Description = "Description Active la recherche CP + Ville"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MAJCOMMINTERNEDETAILLABO"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MAJCOMMINTERNEDETAILLABO"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active dans le commentaire interne les labos"
            vChampLexc.lex_Description = "Description Active dans le commentaire interne les labos"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Here the caption and description differ by one word. Both are stored verbatim.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MASQUETELEPHONE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MASQUETELEPHONE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active le masque des zones tel et port client"
            vChampLexc.lex_Description = "Active sur le masque des zones tel et port client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_FORCERMAJUSCULECLIENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_FORCERMAJUSCULECLIENT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active les majuscules fiche client"
            vChampLexc.lex_Description = "Description Active les majuscules fiche client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The base size in parentheses is caption text only. This method writes no tile height
            ' or width.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_HAUTEURTUILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_HAUTEURTUILE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Hauteur tuile (75 de base)"
            vChampLexc.lex_Description = "Description Hauteur tuile (75 de base)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_LARGEURTUILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_LARGEURTUILE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Largeur tuile (100 de base)"
            vChampLexc.lex_Description = "Description Largeur tuile (100 de base)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Label of the default SMS message setting. The message itself is not written here.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTMEMOSMS"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTMEMOSMS"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Msg par défaut pour les SMS côté Commande"
            vChampLexc.lex_Description = "Description Msg par défaut pour les SMS côté Commande"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_SEPARECOMMENTAIREWEBTRANSPETPAYEMENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_SEPARECOMMENTAIREWEBTRANSPETPAYEMENT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active la séparation des lib. transp et payement"
            vChampLexc.lex_Description = "Description Active la séparation des lib. transp et payement"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTATTRIBUTFAUXPARDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTATTRIBUTFAUXPARDEFAUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Active l'option attribut actif à false"
            vChampLexc.lex_Description = "Description Active l'option attribut actif à false"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label only. In MajDossier, the value of soc_modeCalculHt itself is defaulted after
            ' this method returns, when it is null or zero.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MODECALCULHT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MODECALCULHT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Mode de calcul pour le HT"
            vChampLexc.lex_Description = "Mode de calcul pour le HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Portion coefficient label. ART_NBPORTION, near the end of the method, is a different
            ' key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_COEFFPORTION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_COEFFPORTION"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Portion"
            vChampLexc.lex_Description = "portion"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Supplier article switch. The blocks after it label the ARTICLE_FOURNISSEUR columns.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTARTFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTARTFOURNISSEUR"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les articles fournisseur"
            vChampLexc.lex_Description = "art. fournisseurs"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODEFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODEFOURNISSEUR"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Code art. du fournisseur"
            vChampLexc.lex_Description = "Code art. du fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_NOMFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_NOMFOURNISSEUR"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Nom art. du fournisseur"
            vChampLexc.lex_Description = "Nom art. du fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Code, name and price of a supplier article each get their own row. Here each caption
            ' and description are the same text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PRIXFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PRIXFOURNISSEUR"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Prix art. du fournisseur"
            vChampLexc.lex_Description = "Prix art. du fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Keys without a table prefix (PRINCIPAL, DATECREATION, DATEMODIF, USERMODIF) are
            ' matched regardless of table. Any other table using the same bare key shares this
            ' row, and because lex_table is reassigned, the row ends up under ARTICLE_FOURNISSEUR
            ' on every run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "PRINCIPAL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "PRINCIPAL"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Principal"
            vChampLexc.lex_Description = "Principal"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DATECREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DATECREATION"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Créé le"
            vChampLexc.lex_Description = "Crée le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DATEMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DATEMODIF"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Modifié le"
            vChampLexc.lex_Description = "Modifié le"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "USERMODIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "USERMODIF"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Modifié par"
            vChampLexc.lex_Description = "Modifié par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' USERCREATION follows the same rule as the bare keys named above: one row serves all
            ' tables, and it is filed under ARTICLE_FOURNISSEUR after each run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "USERCREATION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "USERCREATION"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "Créé par"
            vChampLexc.lex_Description = "Créé par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the cost price decimals setting. It is filed under DOSSIER.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_PRIXREVIENTDECIMALE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_PRIXREVIENTDECIMALE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Décimal pour le prix de revient"
            vChampLexc.lex_Description = "Décimal pour le prix de revient"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            'V3
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTARTSITE"))
            ' Multi-site article switch. CODESITE in the next block labels the site column of
            ' ARTICLE_SITE.
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTARTSITE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer le multi site sur les articles"
            vChampLexc.lex_Description = "Activer le multi site sur les articles"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Column of ARTICLE_SITE. The bare key CODESITE is shared with any other table that
            ' uses it.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CODESITE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CODESITE"
            End If
            vChampLexc.lex_table = "ARTICLE_SITE"
            vChampLexc.lex_LibelleClair = "Site"
            vChampLexc.lex_Description = "Site"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of ZTMP_CALCULMARGE. Many keys here are bare names (DATEFIN, DATEDEBUT, FT,
            ' STAR and others). Each resolves to one row across all tables and is filed under
            ' ZTMP_CALCULMARGE after this runs.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "REDUC_PXREVIENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "REDUC_PXREVIENT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Réduction de prix de revient nécessaire"
            vChampLexc.lex_Description = "REDUC PXREVIENT "
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "PXREVIENTHT_ARESPECTER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "PXREVIENTHT_ARESPECTER"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Prix de revient HT à respecter"
            vChampLexc.lex_Description = "Prix de revient HT à respecter"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "PVTTC_NECESSAIRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "PVTTC_NECESSAIRE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Prix de vente TTC nécessaire"
            vChampLexc.lex_Description = "Prix de vente TTC nécessaire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Share of sales label. The "%" sign is part of the caption text.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "POURCENTAGEVENTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "POURCENTAGEVENTE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "% des ventes"
            vChampLexc.lex_Description = "% des ventes"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "NBREVENTEMOIS"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "NBREVENTEMOIS"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Nbre de ventes"
            vChampLexc.lex_Description = "Nbre de ventes"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "MARGEBRUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "MARGEBRUT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Marge brute"
            vChampLexc.lex_Description = "Marge brute"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DATEFIN"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DATEFIN"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Date de fin"
            vChampLexc.lex_Description = "Date de fin"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DATEDEBUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DATEDEBUT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Date de début"
            vChampLexc.lex_Description = "Date de début"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "COUTMATIERE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "COUTMATIERE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            ' The caption carries a "%" sign that the description does not. The two strings are
            ' independent.
            vChampLexc.lex_LibelleClair = "% Coût matière"
            vChampLexc.lex_Description = "Coût matière"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CONTRIBMARG"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CONTRIBMARG"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "% Contrib marge"
            vChampLexc.lex_Description = "% Contrib marge"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "COEFFMULTI"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "COEFFMULTI"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Coeff. multi"
            vChampLexc.lex_Description = "Coeff. multi"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "CA_HT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "CA_HT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "C.A. H.T."
            vChampLexc.lex_Description = "C.A. H.T."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Dotted keys under ZTMP_CALCULMARGE are separate rows from the plain ART_ keys under
            ' ARTICLE.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODE.ART_CODE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODE.ART_CODE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Code Art."
            vChampLexc.lex_Description = "Code Art."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The dotted key's caption says "TTC". The plain ART_ keys under ARTICLE have their
            ' own captions.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODE.ART_PRIXVENTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODE.ART_PRIXVENTE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Prix de vente TTC"
            vChampLexc.lex_Description = "Prix de vente TTC"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODE.ART_TOTALTHEOAPRESPERTEHT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODE.ART_TOTALTHEOAPRESPERTEHT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Prix de revient HT"
            vChampLexc.lex_Description = "Prix de revient HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' PRIXVENTEHT and ART_PRIXVENTEHT are different keys, so each keeps its own caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "PRIXVENTEHT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "PRIXVENTEHT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Prix de vente HT"
            vChampLexc.lex_Description = "Prix de vente HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Margin label for the temporary margin table. It is a dotted key, separate from any
            ' plain ART_MARGE key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_CODE.ART_MARGE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_CODE.ART_MARGE"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "Marge HT"
            vChampLexc.lex_Description = "Marge HT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FT"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "% FT"
            vChampLexc.lex_Description = "% FT"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "STAR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "STAR"
            End If
            vChampLexc.lex_table = "ZTMP_CALCULMARGE"
            vChampLexc.lex_LibelleClair = "% Star"
            vChampLexc.lex_Description = "% Star"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Back to DOSSIER flags.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTARTCOEFFPERTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTARTCOEFFPERTE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer Art. zone prix brut et coef. perte"
            vChampLexc.lex_Description = "zone prix brut et coef. perte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' These two blocks label the gross price and the loss coefficient. The
            ' SOC_OPTARTCOEFFPERTE caption in the block before names the same two fields.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_PRIXBRUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_PRIXBRUT"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Prix brut"
            vChampLexc.lex_Description = "Prix brut"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_COEFFPERTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_COEFFPERTE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Coef. de perte"
            vChampLexc.lex_Description = "Coef. de perte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The EDI_ prefix does not decide the table. This key is filed under EDITION, while
            ' the EDI_ keys further down go under CLIENT.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_AUTORIZEQTEZERO"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_AUTORIZEQTEZERO"
            End If
            vChampLexc.lex_table = "EDITION"
            vChampLexc.lex_LibelleClair = "Autoriser les qtés à 0"
            vChampLexc.lex_Description = "les qtés à 0"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the setting that MajChamps sets to 1 by SQL and MajDossier defaults to True
            ' when null. This method writes only its caption, not its value.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTARTACTIVEIMPRIME"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTARTACTIVEIMPRIME"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'impression par défaut des composants"
            vChampLexc.lex_Description = "l'impression par défaut des composants"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Columns of FTP.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_DELIMITE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_DELIMITE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Délimité par"
            vChampLexc.lex_Description = "Délimité par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' First of two writes of this key in one run. The caption set here is replaced before
            ' the method ends.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_NOMREPERTOIREBACKUP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_NOMREPERTOIREBACKUP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Nom du répertoire backup"
            vChampLexc.lex_Description = "Nom du répertoire backup"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Starting line number label for FTP imports. FTP_CRENEAU_NUMLIGNE later is a separate
            ' key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_NUMLIGNE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_NUMLIGNE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "N° de ligne de départ"
            vChampLexc.lex_Description = "N° de ligne de départ"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_LIBELLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_LIBELLE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Libellé"
            vChampLexc.lex_Description = "Libellé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_HOTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_HOTE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Hôte"
            vChampLexc.lex_Description = "Hôte"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_PORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_PORT"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Port"
            vChampLexc.lex_Description = "Port"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_USER"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_USER"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Utilisateur"
            vChampLexc.lex_Description = "Utilisateur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Password label of the FTP settings. No FTP password is read or written by this
            ' method.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_MDP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_MDP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Mot de passe"
            vChampLexc.lex_Description = "Mot de passe"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_TTL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_TTL"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "TTL"
            vChampLexc.lex_Description = "TTL"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_SSH"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_SSH"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "SSH"
            vChampLexc.lex_Description = "SSH"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Supplier reference of an FTP setting. It is matched with its "!KEY" suffix.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_FOURNISSEUR!KEY"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_FOURNISSEUR!KEY"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Fournisseur"
            vChampLexc.lex_Description = "Fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_MODEPASSIF"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_MODEPASSIF"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Mode passif"
            vChampLexc.lex_Description = "Mode passif"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_REPERTOIREFTP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_REPERTOIREFTP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Répertoire FTP"
            vChampLexc.lex_Description = "Répertoire FTP"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_REPERTOIRELOCAL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_REPERTOIRELOCAL"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Répertoire local"
            vChampLexc.lex_Description = "Répertoire local"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' FTP_NOMREPERTOIREBACKUP was already written earlier in this run. This block finds
            ' that committed row, and its caption, which differs only in letter case, is the one
            ' kept.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_NOMREPERTOIREBACKUP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_NOMREPERTOIREBACKUP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Nom du répertoire Backup"
            vChampLexc.lex_Description = "Nom du répertoire Backup"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Extension label. FTP_CRENEAU_EXTENSION near the end is a separate key with the same
            ' caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_EXTENSION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_EXTENSION"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Extension"
            vChampLexc.lex_Description = "Extension"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Supplier order export switch. DOE_ENVOIFOURNISSEUR and DOE_NBREDENVOI later label
            ' the per-order send flag and send count.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTEXPORTCDEFOURN"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTEXPORTCDEFOURN"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Export des cdes aux fournisseurs"
            vChampLexc.lex_Description = "Export des cdes aux fournisseurs"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Only the caption and description for this setting are written. No identifier or key
            ' value is stored by this method.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_CLIENTID"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_CLIENTID"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Client Id"
            vChampLexc.lex_Description = "Gmail id"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_CLESECRET"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_CLESECRET"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Clé secrète"
            vChampLexc.lex_Description = "Gmail Clé secrète"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Authentication switch for DOSSIER. SITM_OPTOAUTH2 below is the SITE_MAIL key with
            ' the same caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTOAUTH2"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTOAUTH2"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'authentification O2"
            vChampLexc.lex_Description = "Activer l'authentification O2"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_IMGSIGNATURE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_IMGSIGNATURE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Signature : fichier image"
            vChampLexc.lex_Description = "Signature : fichier image"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' SITE_MAIL counterparts of the DOSSIER keys just above. The keys differ by prefix, so
            ' each has its own row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_CLIENTID"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_CLIENTID"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Client Id"
            vChampLexc.lex_Description = "Gmail id"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_CLESECRET"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_CLESECRET"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Clé secrète"
            vChampLexc.lex_Description = "Gmail Clé secrète"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_OPTOAUTH2"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_OPTOAUTH2"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Activer l'authentification O2"
            vChampLexc.lex_Description = "Activer l'authentification O2"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_IMGSIGNATURE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_IMGSIGNATURE"
            End If
            vChampLexc.lex_table = "SITE_MAIL"
            vChampLexc.lex_LibelleClair = "Signature : fichier image"
            vChampLexc.lex_Description = "Signature : fichier image"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Labels for the last imported file name and date. The FTP_CRENEAU_ variants near the
            ' end are separate keys with close captions.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_DERNNOMFILEIMPORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_DERNNOMFILEIMPORT"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Dernier fichier importé"
            vChampLexc.lex_Description = "Dernier fichier importé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_DERNDATEIMPORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_DERNDATEIMPORT"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Dernière date du fichier importé"
            vChampLexc.lex_Description = "Dernière date du fichier importé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Bare keys EAN13 and PCB are filed under ARTICLE_FOURNISSEUR and shared with any
            ' other table using the same key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EAN13"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EAN13"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "EAN13"
            vChampLexc.lex_Description = "EAN13"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "PCB"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "PCB"
            End If
            vChampLexc.lex_table = "ARTICLE_FOURNISSEUR"
            vChampLexc.lex_LibelleClair = "PCB"
            vChampLexc.lex_Description = "PCB"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' These EDI_ keys are filed under CLIENT.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_COMMANDEPAR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_COMMANDEPAR"
            End If
            vChampLexc.lex_table = "CLIENT"
            vChampLexc.lex_LibelleClair = "Commandé par"
            vChampLexc.lex_Description = "Commandé par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_LIVREPAR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_LIVREPAR"
            End If
            vChampLexc.lex_table = "CLIENT"
            vChampLexc.lex_LibelleClair = "Livré par"
            vChampLexc.lex_Description = "Livré par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' GLN labels for supplier and client. Both are filed under CLIENT.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_GLNFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_GLNFOURNISSEUR"
            End If
            vChampLexc.lex_table = "CLIENT"
            vChampLexc.lex_LibelleClair = "GLN Fournisseur"
            vChampLexc.lex_Description = "GLN Fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_GLNCLIENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_GLNCLIENT"
            End If
            vChampLexc.lex_table = "CLIENT"
            vChampLexc.lex_LibelleClair = "GLN Client"
            vChampLexc.lex_Description = "GLN Client"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EDI_FACTUREA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EDI_FACTUREA"
            End If
            vChampLexc.lex_table = "CLIENT"
            vChampLexc.lex_LibelleClair = "facturé à"
            vChampLexc.lex_Description = "facturé à"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Export folder label. It is separate from FTP_REPERTOIREFTP, which labels the import
            ' side.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_REPERTOIREFTPEXPORT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_REPERTOIREFTPEXPORT"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Répertoire Ftp pour export"
            vChampLexc.lex_Description = "Répertoire Ftp pour export"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_ENVOIFOURNISSEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_ENVOIFOURNISSEUR"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Commande envoyée au fournisseur"
            vChampLexc.lex_Description = "Commande envoyée au fournisseur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Send count label. It sits next to the send flag in the block before.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_NBREDENVOI"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_NBREDENVOI"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Nbre d'envoi"
            vChampLexc.lex_Description = "Nbre d'envoi"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' ARTICLE columns.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_SECONDESOUSFAMILLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_SECONDESOUSFAMILLE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Autre famille-Sous famille"
            vChampLexc.lex_Description = "Autre famille-Sous famille"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Stock management switch of an article. It is filed under ARTICLE, while the alert
            ' stock settings later go under DOSSIER and ARTICLE_FAMILLE_SSFAM.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_GESTIONENSTOCK"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_GESTIONENSTOCK"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Activer la gestion en stock"
            vChampLexc.lex_Description = "Activer la gestion en stock"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_EQUIVALENTPOIDSUNITAIRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_EQUIVALENTPOIDSUNITAIRE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Equivalent poids unitaire"
            vChampLexc.lex_Description = "Equivalent poids unitaire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_TYPENOMENCLATURE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_TYPENOMENCLATURE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Type de nomenclature"
            vChampLexc.lex_Description = "Type de nomenclature"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Its description repeats the ART_TYPENOMENCLATURE caption, but the two keys stay
            ' separate rows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ACTIVETYPENOMENCLATURE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ACTIVETYPENOMENCLATURE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer le type de nomenclature (fiche article)"
            vChampLexc.lex_Description = "Type de nomenclature"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Column of UTILISATEUR.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "EST_VENDEUR"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "EST_VENDEUR"
            End If
            vChampLexc.lex_table = "UTILISATEUR"
            vChampLexc.lex_LibelleClair = "Vendeur"
            vChampLexc.lex_Description = "Vendeur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' DOE_NUMPREPA under DOCENTETE and DOE_CODE.DOE_NUMPREPA under DOCLIGNE are separate
            ' rows with the same caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_NUMPREPA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_NUMPREPA"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "N° de prépa."
            vChampLexc.lex_Description = "N° de prépa."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_PREPACOMPLETE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_PREPACOMPLETE"
            End If
            vChampLexc.lex_table = "DOCENTETE"
            vChampLexc.lex_LibelleClair = "Prépa terminée"
            vChampLexc.lex_Description = "Prépa terminée"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Preparation flag and comment of a document line. Their dotted DOE_CODE. counterparts
            ' follow as separate keys.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_ESTPREPA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_ESTPREPA"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Ligne préparée"
            vChampLexc.lex_Description = "Ligne préparée"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_COMMENTAIREPREPA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_COMMENTAIREPREPA"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Commentaire en prépa."
            vChampLexc.lex_Description = "Commentaire en prépa."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Dotted keys seen from DOCLIGNE. Each is one literal key, separate from the DOCENTETE
            ' key of the same final name.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_CODE.DOE_NUMPREPA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_CODE.DOE_NUMPREPA"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "N° de prépa."
            vChampLexc.lex_Description = "N° de prépa."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_CODE.DOE_PREPACOMPLETE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_CODE.DOE_PREPACOMPLETE"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Prépa terminée"
            vChampLexc.lex_Description = "Prépa terminée"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOE_CODE.DOE_COMMENTAIREPREPA"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOE_CODE.DOE_COMMENTAIREPREPA"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Commentaire en prépa."
            vChampLexc.lex_Description = "Commentaire en prépa."
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Web title and meta description labels of an article. Each is its own key.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_BALISETITRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_BALISETITRE"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Balise titre"
            vChampLexc.lex_Description = "Web Balise titre"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_METADESCRIPTION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_METADESCRIPTION"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Méta description"
            vChampLexc.lex_Description = "Web Méta description"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Line-level counterpart of ART_EQUIVALENTPOIDSUNITAIRE, with a shorter caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_EQUIVALENTPOIDSUNITAIRE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_EQUIVALENTPOIDSUNITAIRE"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Poids unitaire"
            vChampLexc.lex_Description = "Poids unitaire"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_PCB"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_PCB"
            End If
            ' The key is assigned again after End If. For a found row this writes the same string
            ' it was matched on, and for a new row it repeats the value set just above, so the
            ' stored key is DOL_PCB either way.
            vChampLexc.lex_champ = "DOL_PCB"
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Par combien"
            vChampLexc.lex_Description = "Par combien"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Back to DOSSIER flags.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_FACTURATIONUNSITEUNESOUCHE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_FACTURATIONUNSITEUNESOUCHE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer par site le contôle de la date FAC/AV"
            vChampLexc.lex_Description = "Activer par site le contôle de la date FAC/AV"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' FTP columns. The caption is stored exactly as written, including any trailing
            ' characters.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_NOMFILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_NOMFILE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Nom de fichier contenant "
            vChampLexc.lex_Description = "Nom de fichier contenant"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Separate key from FTP_NOMFILE, with the same caption and description, trailing space
            ' included.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAUNOMFILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAUNOMFILE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Nom de fichier contenant "
            vChampLexc.lex_Description = "Nom de fichier contenant"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Import date, file name, line number, delimiter and extension each have their own
            ' FTP_CRENEAU_ key. All are filed under FTP.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAU_DERNDATEIMP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAU_DERNDATEIMP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Dernière date d'import"
            vChampLexc.lex_Description = "Dernière date d'import"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAU_DERNNOMFILEIMP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAU_DERNNOMFILEIMP"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Dernier fichier importé"
            vChampLexc.lex_Description = "Dernier fichier importé"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAU_NUMLIGNE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAU_NUMLIGNE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "N° de ligne"
            vChampLexc.lex_Description = "N° de ligne"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAU_DELIMITE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAU_DELIMITE"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Délimité"
            vChampLexc.lex_Description = "Délimité par"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FTP_CRENEAU_EXTENSION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FTP_CRENEAU_EXTENSION"
            End If
            vChampLexc.lex_table = "FTP"
            vChampLexc.lex_LibelleClair = "Extension"
            vChampLexc.lex_Description = "Extension"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Switch label for an online shop module. Only the text is stored.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ACTIVEPRESTASHOP"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ACTIVEPRESTASHOP"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer le module prestashop"
            vChampLexc.lex_Description = "Activer le module prestashop"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_CHOIXVENTEPARDEFAUT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_CHOIXVENTEPARDEFAUT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'écran choix menu en vente"
            vChampLexc.lex_Description = "Activer l'écran choix menu en vente"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MODIFPRIXVENTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MODIFPRIXVENTE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer la modif du prix vente"
            vChampLexc.lex_Description = "Activer la modif du prix vente"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Tile layout labels: the column count here, then the colour switch and the default
            ' colour. The SOC_HAUTEURTUILE and SOC_LARGEURTUILE keys written earlier complete the
            ' set.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_NBCOLONNETUILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_NBCOLONNETUILE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Nbre de colonne pour les tuiles"
            vChampLexc.lex_Description = "Nbre de colonne pour les tuiles"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_ACTIVECOULEURTUILE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_ACTIVECOULEURTUILE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les tuiles en couleur"
            vChampLexc.lex_Description = "Activer les tuiles en couleur"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_COULEURTUILEARTICLE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_COULEURTUILEARTICLE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Couleur par défaut des tuiles articles"
            vChampLexc.lex_Description = "Couleur par défaut des tuiles articles"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' First of two identical writes of this key. The second write finds this committed
            ' row.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FAM_COULEURPOLICE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FAM_COULEURPOLICE"
            End If
            vChampLexc.lex_table = "ARTICLE_FAMILLE"
            vChampLexc.lex_LibelleClair = "Couleur de police"
            vChampLexc.lex_Description = "Couleur de police"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Same key and values as the block before. The lookup finds the row just committed and
            ' rewrites it unchanged.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "FAM_COULEURPOLICE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "FAM_COULEURPOLICE"
            End If
            vChampLexc.lex_table = "ARTICLE_FAMILLE"
            vChampLexc.lex_LibelleClair = "Couleur de police"
            vChampLexc.lex_Description = "Couleur de police"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Column of ARTICLE_FAMILLE_SSFAM.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SFM_COULEURPOLICE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SFM_COULEURPOLICE"
            End If
            vChampLexc.lex_table = "ARTICLE_FAMILLE_SSFAM"
            vChampLexc.lex_LibelleClair = "Couleur de police"
            vChampLexc.lex_Description = "Couleur de police"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' A SOC_ key filed under ARTICLE_FAMILLE_SSFAM, not DOSSIER. The table comes from the
            ' string below, not from the prefix, and is rewritten to that value on every run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTIONALERTESTOCK"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTIONALERTESTOCK"
            End If
            vChampLexc.lex_table = "ARTICLE_FAMILLE_SSFAM"
            vChampLexc.lex_LibelleClair = "Activer l'alerte stock"
            vChampLexc.lex_Description = "Activer l'alerte stock"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTIONLABO"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTIONLABO"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer les labos (prépa)"
            vChampLexc.lex_Description = "Activer les labos (prépa)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Web order printing switch. Its description keeps the "Description" prefix used by
            ' the older entries.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_OPTIMPRIMEWEB"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_OPTIMPRIMEWEB"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'impression des Cdes Web"
            vChampLexc.lex_Description = "Description Activer l'impression des Cdes Web"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the stock analysis end date. In MajDossier the value itself is moved to 31
            ' December of the current year when it is past; this method only writes the caption.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_DATEFINSTOCK"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_DATEFINSTOCK"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Date de fin - analyse stock"
            vChampLexc.lex_Description = "Date de fin - analyse stock"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the stock analysis start date. In MajDossier the value is moved to 1
            ' January of the current year when it is before now.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_DATEDEBSTOCK"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_DATEDEBSTOCK"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Date de début - analyse stock"
            vChampLexc.lex_Description = "Date de début - analyse stock"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Minimum quantity label for the stock alert. It is filed under DOSSIER.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_QTEMINISTOCK"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_QTEMINISTOCK"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Qté minimale - alerte stock"
            vChampLexc.lex_Description = "Qté minimale - alerte stock"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' ARTICLE columns, followed by one DOCLIGNE column.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_NBPORTION"))
            ' Label of art_NbPortion. In MajDossier, MajMarge later sets that field to 1 for
            ' composite articles that hold zero.
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_NBPORTION"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Nbre de portion"
            vChampLexc.lex_Description = "Nbre de portion"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of art_modeCalcul. In MajDossier, MajMarge sets that field to the margin mode
            ' when it is null or zero, after this method has run.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "ART_MODECALCUL"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "ART_MODECALCUL"
            End If
            vChampLexc.lex_table = "ARTICLE"
            vChampLexc.lex_LibelleClair = "Mode de calcul"
            vChampLexc.lex_Description = "Mode de calcul"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Total portion count of a document line. It is separate from the article-level
            ' ART_NBPORTION.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "DOL_QTEPORTION"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "DOL_QTEPORTION"
            End If
            vChampLexc.lex_table = "DOCLIGNE"
            vChampLexc.lex_LibelleClair = "Nbre total de portion"
            vChampLexc.lex_Description = "Nbre total de portion"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()


            ' Last group of DOSSIER flags and one mail flag.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_EDITIONPREPARECETTE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_EDITIONPREPARECETTE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'édition par recette (prépa)"
            vChampLexc.lex_Description = "Activer l'édition par recette (prépa)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' DOSSIER switch for sending without a security option. Its mail counterpart follows.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_SANSOPTSECURITE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_SANSOPTSECURITE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Activer l'option sans securité (None)"
            vChampLexc.lex_Description = "Activer l'option sans securité (None)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The row is filed under the literal table string below, which is not the one used by
            ' the other SITM_ keys. Code that reads this entry by table must use this same string.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SITM_SANSOPTSECURITE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SITM_SANSOPTSECURITE"
            End If
            vChampLexc.lex_table = "SIT_MAIL"
            vChampLexc.lex_LibelleClair = "Activer l'option sans securité (None)"
            vChampLexc.lex_Description = "Activer l'option sans securité (None)"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Label of the payment error keyword. Only the caption is written, not the keyword.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_MOTCLEWEBERREURPAIEMENT"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_MOTCLEWEBERREURPAIEMENT"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Mot clé en cas d'erreur de paiement"
            vChampLexc.lex_Description = "Mot clé en cas d'erreur de paiement"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' Last entry. Its commit is the final write before the cached dictionary is reloaded.
            vChampLexc = UnitOfWork1.FindObject(Of LEXIQUE)(New BinaryOperator("lex_champ", "SOC_METHODECALCULMARGE"))
            If vChampLexc Is Nothing Then
                vChampLexc = New LEXIQUE(UnitOfWork1)
                vChampLexc.lex_champ = "SOC_METHODECALCULMARGE"
            End If
            vChampLexc.lex_table = "DOSSIER"
            vChampLexc.lex_LibelleClair = "Méthode pour le calcul de marge"
            vChampLexc.lex_Description = "Méthode pour le calcul de marge"
            vChampLexc.lex_typechamp = "N ---"
            UnitOfWork1.CommitChanges()

            ' The cached dictionary is reloaded only after every entry has been committed. If any
            ' step throws, control jumps to the Catch and this reload is skipped. The cache then
            ' keeps its previous content while the earlier commits are already in the database.
            GlobLexique.initColl()
        Catch ex As Exception
            ' The exception is logged and not rethrown, so a caller cannot tell a failed run from
            ' a successful one.
            Ralnono.Core.Messaging.LogMsg(ex)

        End Try
    End Sub

End Class
