''' <summary>
''' Persists a saved grid layout record, keyed by a database-generated prm_code, and keeps its audit
''' fields current: creation date and Windows user are set when the object is first built, and
''' modification date and user on every save. SaveFichier copies an external layout file into an
''' ORDER.FICHIER row, creating that row first when fic_code is 0, and deletes the local file once
''' committed. saveLignes writes one PARAM_LIGNE per grid column, matched by prm_code and column
''' name. memoriserLignesBase and remettreLignesBase share the tabLignesBase snapshot; the first
''' must run before the second, because restoring copies visibility and order from that snapshot
''' back onto the lines in a unit of work.
''' </summary>
<DevExpress.Xpo.Persistent("PARAM_GRILLE")>
Public Class PARAM_GRILLE
    Inherits DevExpress.Xpo.XPBaseObject
#Region "Variable locale"
    ''' <summary>
    ''' Holds the snapshot of this layout's PARAM_LIGNE objects filled by memoriserLignesBase. It is
    ''' not persisted, and because it is an untyped ArrayList, each item is cast back to PARAM_LIGNE
    ''' when iterated.
    ''' </summary>
    Dim tabLignesBase As ArrayList
#End Region
    ''' <summary>
    ''' Both public constructors start with an empty snapshot, so calling remettreLignesBase on a
    ''' fresh object restores nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        tabLignesBase = New ArrayList
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        tabLignesBase = New ArrayList
    End Sub
    ''' <summary>
    ''' This constructor leaves tabLignesBase as Nothing, which is why remettreLignesBase tests for
    ''' Nothing before looping.
    ''' </summary>
    Protected Sub New(ByVal session As DevExpress.Xpo.Session, ByVal classInfo As DevExpress.Xpo.Metadata.XPClassInfo)
        MyBase.New(session, classInfo)
    End Sub
    ''' <summary>
    ''' XPO calls this only for objects created in code, not for objects loaded from the database,
    ''' so the creation date and user are fixed at first construction. Now is local machine time.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        prm_dateCreation = Now
        prm_user = System.Environment.UserName
    End Sub
    ''' <summary>
    ''' Runs before each save of this object, so prm_user ends up holding whoever saved last,
    ''' overwriting the creator set in AfterConstruction.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        prm_dateModif = Now
        prm_user = System.Environment.UserName
    End Sub
    ''' <summary>
    ''' Stores the file at dossierParamGrille &amp; prm_fichier in the linked FICHIER record, then
    ''' deletes that file from disk, and returns True only when all of this completes. The folder is
    ''' joined by plain concatenation, so it must end with a separator: "C:\Param\" &amp; "g.xml"
    ''' gives "C:\Param\g.xml", whereas "C:\Param" gives "C:\Paramg.xml", the file is not found and
    ''' the method returns False.
    ''' </summary>
    Public Function SaveFichier(UnitOfWork1 As DevExpress.Xpo.UnitOfWork, dossierParamGrille As String) As Boolean

        Try
            'si le fichier n'a jamais ete enregistre dans la base on cree une nouvelle ligne, sinon on prends celle existante
            Dim fichOk As ORDER.FICHIER
            ' fic_code 0 means no FICHIER row is linked yet, so a new one is created, named after
            ' the layout and tagged as a grid-parameter file with edition type 2.
            If fic_code = 0 Then
                fichOk = New ORDER.FICHIER(UnitOfWork1)
                fichOk.fic_nom = Me.prm_nom
                fichOk.fic_type = ORDER.FICHIER.TypeFichier.TypeParamGrille
                fichOk.fic_typeEdition = 2
                ' Committing here makes the database assign fic_code, which the next line reads
                ' back; before this commit the new FICHIER still holds 0. The new row stays
                ' committed even if the file then turns out to be missing, in which case fic_code
                ' is set and the method still returns False.
                UnitOfWork1.CommitChanges()

                Me.fic_code = fichOk.fic_code
            Else
                ' For an already linked file the row is looked up by its code. If that row has
                ' been deleted, FindObject gives Nothing and the method returns False without
                ' touching the disk.
                fichOk = UnitOfWork1.FindObject(Of ORDER.FICHIER)(New DevExpress.Data.Filtering.BinaryOperator("fic_code", fic_code))
            End If

            If Not IsNothing(fichOk) Then
                ' When the file is absent nothing is written, and the method falls through to its
                ' end and returns the Boolean default, False.
                If System.IO.File.Exists(dossierParamGrille & prm_fichier) Then

                    ' saveFichierSql receives the same unit of work, so its changes go out with
                    ' the commit below. fic_typeEdition is set to 2 again here so that rows found
                    ' by lookup get it too.
                    fichOk.saveFichierSql(UnitOfWork1, dossierParamGrille & prm_fichier, ORDER.FICHIER.TypeFichier.TypeParamGrille)
                    fichOk.fic_typeEdition = 2
                    Me.fic_code = fichOk.fic_code

                    Dim filename As String = dossierParamGrille & prm_fichier
                    ' The local file is deleted only after the commit succeeds. If the commit
                    ' throws, control jumps to the Catch and the file stays on disk.
                    UnitOfWork1.CommitChanges()
                    If System.IO.File.Exists(filename) Then
                        System.IO.File.Delete(filename)
                    End If
                    Return True
                End If
            End If

        Catch ex As Exception
            ' Every failure is logged here, and the caller only gets False.
            ZenvaLin.Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Function
    ''' <summary>
    ''' Synchronises the stored PARAM_LIGNE rows with the columns of gridv, but only when the
    ''' demoADX application setting equals 1; otherwise it does nothing. Each column is matched on
    ''' this layout's prm_code and the column's Name, not its FieldName, so renaming a column
    ''' creates a new line rather than updating the old one.
    ''' </summary>
    Public Sub saveLignes(ByVal uow As DevExpress.Xpo.UnitOfWork, gridv As DevExpress.XtraGrid.Views.Grid.GridView)
        If System.Configuration.ConfigurationManager.AppSettings.Item("demoADX") = 1 Then
            Dim crit As New DevExpress.Data.Filtering.BinaryOperator("prm_code", Me.prm_code)
            Dim criteritmp As DevExpress.Data.Filtering.BinaryOperator
            Dim gcol As DevExpress.XtraGrid.Columns.GridColumn

            Dim isBound As Boolean = False
            For Each gcol In gridv.Columns
                ' isBound becomes False for a column whose UnboundType is Bound and True for any
                ' unbound type. It is recomputed for every column before being passed to a new
                ' PARAM_LIGNE.
                If gcol.UnboundType = DevExpress.Data.UnboundColumnType.Bound Then isBound = False Else isBound = True
                criteritmp = New DevExpress.Data.Filtering.BinaryOperator("prl_colonne", gcol.Name)
                ' Combining both criteria with And finds the line for this layout and this column;
                ' FindObject returns only the first match.
                Dim line = uow.FindObject(Of ZenvaLin.PARAM_LIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(crit, criteritmp))
                If line Is Nothing Then
                    ' A missing line is created with the column's name, bound field, visibility,
                    ' position and the isBound flag. An existing line only has its visibility and
                    ' position refreshed, so its stored field name stays unchanged.
                    line = New ZenvaLin.PARAM_LIGNE(uow, Me.prm_code, gcol.Name, gcol.FieldName, gcol.Visible, gcol.VisibleIndex, isBound)
                Else
                    With line
                        .prl_affiche = gcol.Visible
                        .prl_visibleIndex = gcol.VisibleIndex
                    End With
                End If
                ' Committing once per column means a failure on one column shows a message box and
                ' the loop carries on with the next column, instead of aborting the whole save.
                Try
                    uow.CommitChanges()
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End Try
            Next gcol
        End If



    End Sub
    ''' <summary>
    ''' Rebuilds the snapshot from scratch on each call. The XPCollection constructor here takes no
    ''' session, so it loads through the XPO default session; this is why restoring looks each row
    ''' up again in the unit of work by prl_code instead of reusing these objects.
    ''' </summary>
    Public Sub memoriserLignesBase(ByVal uow As DevExpress.Xpo.UnitOfWork)
        tabLignesBase = New ArrayList
        ' Disposing the collection at the end of Using does not discard the loaded objects, which
        ' stay referenced from tabLignesBase.
        Using xpColl As New DevExpress.Xpo.XPCollection(Of PARAM_LIGNE)(New DevExpress.Data.Filtering.BinaryOperator("prm_code", Me.prm_code))
            For Each line As PARAM_LIGNE In xpColl
                tabLignesBase.Add(line)
            Next line
        End Using
    End Sub
    ''' <summary>
    ''' Copies visibility and position from each snapshot line back onto the matching row in uow,
    ''' found by prl_code. Lines deleted since the snapshot are skipped, and lines added since then
    ''' are left as they are, because only snapshot entries are visited.
    ''' </summary>
    Public Sub remettreLignesBase(ByVal uow As DevExpress.Xpo.UnitOfWork)
        Dim resLine As PARAM_LIGNE
        If Not IsNothing(tabLignesBase) Then
            For Each line As PARAM_LIGNE In tabLignesBase
                ' Example: a snapshot line with prl_code 12, prl_affiche True and prl_visibleIndex
                ' 3 sets row 12 back to visible at index 3, whatever saveLignes wrote in between.
                resLine = uow.FindObject(Of PARAM_LIGNE)(New DevExpress.Data.Filtering.BinaryOperator("prl_code", line.prl_code))
                If resLine IsNot Nothing Then
                    resLine.prl_affiche = line.prl_affiche
                    resLine.prl_visibleIndex = line.prl_visibleIndex

                    ' Each restored line is committed on its own, so one failing row shows a
                    ' message and the remaining rows are still restored.
                    Try
                        uow.CommitChanges()
                    Catch ex As Exception
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    End Try
                End If
            Next line
        End If
    End Sub
    Private _prm_code As Integer
    ''' <summary>
    ''' Key(True) makes the database generate prm_code. Until the first commit it is 0, and
    ''' saveLignes and memoriserLignesBase would then look for lines with prm_code 0.
    ''' </summary>
    <DevExpress.Xpo.Key(True)>
    <DevExpress.Xpo.Persistent("prm_code")>
    Public Property prm_code() As Integer
        Get
            Return _prm_code
        End Get
        Set(ByVal value As Integer)
            ' Setters return early on equal values, so OnChanged fires only for real changes and
            ' receives the old value, then the new one, before the field is assigned. For strings,
            ' VB treats Nothing and "" as equal.
            If _prm_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_code"
            OnChanged(changedPropertyName, _prm_code, value)
            _prm_code = value
        End Set
    End Property


    Private _prm_fichier As String
    ''' <summary>
    ''' Holds only the file name: SaveFichier prefixes it with the folder it receives, and deletes
    ''' that file from disk after a successful save.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prm_fichier")>
    Public Property prm_fichier() As String
        Get
            Return _prm_fichier
        End Get
        Set(ByVal value As String)
            If _prm_fichier = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_fichier"
            OnChanged(changedPropertyName, _prm_fichier, value)
            _prm_fichier = value
        End Set
    End Property

    Private _prm_nom As String
    ''' <summary>
    ''' Also used as the FICHIER name when SaveFichier creates the linked record.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prm_nom")>
    Public Property prm_nom() As String
        Get
            Return _prm_nom
        End Get
        Set(ByVal value As String)
            If _prm_nom = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_nom"
            OnChanged(changedPropertyName, _prm_nom, value)
            _prm_nom = value
        End Set
    End Property

    Private _prm_fenetre As String
    <DevExpress.Xpo.Persistent("prm_fenetre")>
    Public Property prm_fenetre() As String
        Get
            Return _prm_fenetre
        End Get
        Set(ByVal value As String)
            If _prm_fenetre = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_fenetre"
            OnChanged(changedPropertyName, _prm_fenetre, value)
            _prm_fenetre = value
        End Set
    End Property

    Private _prm_prive As Boolean
    <DevExpress.Xpo.Persistent("prm_prive")>
    Public Property prm_prive() As Boolean
        Get
            Return _prm_prive
        End Get
        Set(ByVal value As Boolean)
            If _prm_prive = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_prive"
            OnChanged(changedPropertyName, _prm_prive, value)
            _prm_prive = value
        End Set
    End Property

    Private _prm_type As String
    <DevExpress.Xpo.Persistent("prm_type")>
    Public Property prm_type() As String
        Get
            Return _prm_type
        End Get
        Set(ByVal value As String)
            If _prm_type = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_type"
            OnChanged(changedPropertyName, _prm_type, value)
            _prm_type = value
        End Set
    End Property

    Private _prm_dateDebut As Date
    <DevExpress.Xpo.Persistent("prm_dateDebut")>
    Public Property prm_dateDebut() As Date
        Get
            Return _prm_dateDebut
        End Get
        Set(ByVal value As Date)
            If _prm_dateDebut = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateDebut"
            OnChanged(changedPropertyName, _prm_dateDebut, value)
            _prm_dateDebut = value
        End Set
    End Property

    Private _prm_dateFin As Date
    <DevExpress.Xpo.Persistent("prm_dateFin")>
    Public Property prm_dateFin() As Date
        Get
            Return _prm_dateFin
        End Get
        Set(ByVal value As Date)
            If _prm_dateFin = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateFin"
            OnChanged(changedPropertyName, _prm_dateFin, value)
            _prm_dateFin = value
        End Set
    End Property

    Private _prm_defaut As Boolean
    <DevExpress.Xpo.Persistent("prm_defaut")>
    Public Property prm_defaut() As Boolean
        Get
            Return _prm_defaut
        End Get
        Set(ByVal value As Boolean)
            If _prm_defaut = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_defaut"
            OnChanged(changedPropertyName, _prm_defaut, value)
            _prm_defaut = value
        End Set
    End Property
    ''' <summary>
    ''' Set from System.Environment.UserName both in AfterConstruction and in OnSaving, so any value
    ''' assigned by callers is replaced on the next save.
    ''' </summary>
    Private _prm_user As String
    <DevExpress.Xpo.Persistent("prm_user")>
    Public Property prm_user() As String
        Get
            Return _prm_user
        End Get
        Set(ByVal value As String)
            If _prm_user = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_user"
            OnChanged(changedPropertyName, _prm_user, value)
            _prm_user = value
        End Set
    End Property

    Private _prm_dateCreation As Date
    <DevExpress.Xpo.Persistent("prm_dateCreation")>
    Public Property prm_dateCreation() As Date
        Get
            Return _prm_dateCreation
        End Get
        Set(ByVal value As Date)
            If _prm_dateCreation = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateCreation"
            OnChanged(changedPropertyName, _prm_dateCreation, value)
            _prm_dateCreation = value
        End Set
    End Property

    ''' <summary>
    ''' Written by OnSaving, so on a new object it keeps the Date default until the first save.
    ''' </summary>
    Private _prm_dateModif As Date
    <DevExpress.Xpo.Persistent("prm_dateModif")>
    Public Property prm_dateModif() As Date
        Get
            Return _prm_dateModif
        End Get
        Set(ByVal value As Date)
            If _prm_dateModif = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateModif"
            OnChanged(changedPropertyName, _prm_dateModif, value)
            _prm_dateModif = value
        End Set
    End Property
    Private _prm_analyseComparative As Boolean
    <DevExpress.Xpo.Persistent("prm_analyseComparative")>
    Public Property prm_analyseComparative() As Boolean
        Get
            Return _prm_analyseComparative
        End Get
        Set(ByVal value As Boolean)
            If _prm_analyseComparative = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_analyseComparative"
            OnChanged(changedPropertyName, _prm_analyseComparative, value)
            _prm_analyseComparative = value
        End Set
    End Property

    Private _prm_dateDeb2 As Date
    <DevExpress.Xpo.Persistent("prm_dateDeb2")>
    Public Property prm_dateDeb2() As Date
        Get
            Return _prm_dateDeb2
        End Get
        Set(ByVal value As Date)
            If _prm_dateDeb2 = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateDeb2"
            OnChanged(changedPropertyName, _prm_dateDeb2, value)
            _prm_dateDeb2 = value
        End Set
    End Property

    Private _prm_dateFin2 As Date
    <DevExpress.Xpo.Persistent("prm_dateFin2")>
    Public Property prm_dateFin2() As Date
        Get
            Return _prm_dateFin2
        End Get
        Set(ByVal value As Date)
            If _prm_dateFin2 = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_dateFin2"
            OnChanged(changedPropertyName, _prm_dateFin2, value)
            _prm_dateFin2 = value
        End Set
    End Property
    Private _prm_reseau As String
    <DevExpress.Xpo.Persistent("prm_reseau")>
    Public Property prm_reseau() As String
        Get
            Return _prm_reseau
        End Get
        Set(ByVal value As String)
            If _prm_reseau = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_reseau"
            OnChanged(changedPropertyName, _prm_reseau, value)
            _prm_reseau = value
        End Set
    End Property
    Private _cgr_code As Integer
    <DevExpress.Xpo.Persistent("cgr_code")>
    Public Property cgr_code() As Integer
        Get
            Return _cgr_code
        End Get
        Set(ByVal value As Integer)
            If _cgr_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "cgr_code"
            OnChanged(changedPropertyName, _cgr_code, value)
            _cgr_code = value
        End Set
    End Property
    Private _cli_code As Integer
    <DevExpress.Xpo.Persistent("cli_code")>
    Public Property cli_code() As Integer
        Get
            Return _cli_code
        End Get
        Set(ByVal value As Integer)
            If _cli_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "cli_code"
            OnChanged(changedPropertyName, _cli_code, value)
            _cli_code = value
        End Set
    End Property
    Private _art_codeAtelier As String
    <DevExpress.Xpo.Persistent("art_codeAtelier")>
    Public Property art_codeAtelier() As String
        Get
            Return _art_codeAtelier
        End Get
        Set(ByVal value As String)
            If _art_codeAtelier = value Then
                Return
            End If
            Dim changedPropertyName As String = "art_codeAtelier"
            OnChanged(changedPropertyName, _art_codeAtelier, value)
            _art_codeAtelier = value
        End Set
    End Property
    Private _prm_regrouper As Boolean
    <DevExpress.Xpo.Persistent("prm_regrouper")>
    Public Property prm_regrouper() As Boolean
        Get
            Return _prm_regrouper
        End Get
        Set(ByVal value As Boolean)
            If _prm_regrouper = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_regrouper"
            OnChanged(changedPropertyName, _prm_regrouper, value)
            _prm_regrouper = value
        End Set
    End Property

    Private _fic_code As Integer
    ''' <summary>
    ''' A value of 0 is the signal SaveFichier uses to create a new FICHIER row; SaveFichier then
    ''' writes the generated code back here.
    ''' </summary>
    <DevExpress.Xpo.Persistent("fic_code")>
    Public Property fic_code() As Integer
        Get
            Return _fic_code
        End Get
        Set(ByVal value As Integer)
            If _fic_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "fic_code"
            OnChanged(changedPropertyName, _fic_code, value)
            _fic_code = value
        End Set
    End Property

    ''' <summary>
    ''' String constants for the persistent member names, for places where XPO expects a property
    ''' name as text.
    ''' </summary>
    Public Class PropertyNames
        Public Const prm_code As String = "prm_code"
        Public Const prm_fichier As String = "prm_fichier"
        Public Const prm_nom As String = "prm_nom"
        Public Const prm_fenetre As String = "prm_fenetre"
        Public Const prm_prive As String = "prm_prive"
        Public Const prm_defaut As String = "prm_defaut"
        Public Const prm_type As String = "prm_type"
        Public Const prm_dateDebut As String = "prm_dateDebut"
        Public Const prm_dateFin As String = "prm_dateFin"
        Public Const prm_user As String = "prm_user"
        Public Const prm_dateCreation As String = "prm_dateCreation"
        Public Const prm_dateModif As String = "prm_dateModif"
        Public Const prm_analyseComparative As String = "prm_analyseComparative"
        Public Const prm_dateDeb2 As String = "prm_dateDeb2"
        Public Const prm_dateFin2 As String = "prm_dateFin2"
        Public Const prm_reseau As String = "prm_reseau"
        Public Const cgr_code As String = "cgr_code"
        Public Const cli_code As String = "cli_code"
        Public Const art_codeAtelier As String = "art_codeAtelier"
        Public Const prm_regrouper As String = "prm_regrouper"
        Public Const fic_code As String = "fic_code"
    End Class

    ''' <summary>
    ''' Each access returns a new OperandProperty naming the column, to be combined into criteria
    ''' such as those built with BinaryOperator in this class.
    ''' </summary>
    Public Class Fields
        Public Shared ReadOnly Property prm_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_code")
            End Get
        End Property
        Public Shared ReadOnly Property prm_fichier As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_fichier")
            End Get
        End Property
        Public Shared ReadOnly Property prm_nom As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_nom")
            End Get
        End Property
        Public Shared ReadOnly Property prm_fenetre As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_fenetre")
            End Get
        End Property
        Public Shared ReadOnly Property prm_prive As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_prive")
            End Get
        End Property
        Public Shared ReadOnly Property prm_defaut As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_defaut")
            End Get
        End Property
        Public Shared ReadOnly Property prm_type As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_type")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateDebut As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateDebut")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateFin As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateFin")
            End Get
        End Property
        Public Shared ReadOnly Property prm_user As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_user")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateCreation As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateCreation")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateModif As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateModif")
            End Get
        End Property
        Public Shared ReadOnly Property prm_analyseComparative As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_analyseComparative")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateDeb2 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateDeb2")
            End Get
        End Property
        Public Shared ReadOnly Property prm_dateFin2 As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_dateFin2")
            End Get
        End Property
        Public Shared ReadOnly Property prm_reseau As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_reseau")
            End Get
        End Property
        Public Shared ReadOnly Property cgr_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("cgr_code")
            End Get
        End Property
        Public Shared ReadOnly Property cli_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("cli_code")
            End Get
        End Property
        Public Shared ReadOnly Property art_codeAtelier As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("art_codeAtelier")
            End Get
        End Property
        Public Shared ReadOnly Property prm_regrouper As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_regrouper")
            End Get
        End Property
        Public Shared ReadOnly Property fic_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("fic_code")
            End Get
        End Property
    End Class

End Class
