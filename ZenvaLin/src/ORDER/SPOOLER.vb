' Persists a queue of pending actions, each with an integer type, integer and string codes of the
' targeted element, a description, a completion flag and dates. New entries stamp their creation
' time and user. ImprimeCommande reads unfinished printing entries, finds the DOCENTETE whose
' doe_code equals spo_codeElement, prints it through imprimerWeb and commits each entry as it
' goes, showing progress in an optional text box.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
Partial Public Class SPOOLER
    Inherits XPBaseObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not loaded ones, so stored
    ''' entries keep their creation data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.spo_dateCreation = Now()

        ' Environment.UserName is the account running the process.
        Me.spo_userCreation = Environment.UserName
    End Sub

    Private fspo_code As Long
    ''' <summary>
    ''' KeyAttribute(True) lets XPO generate the Long key on save.
    ''' </summary>
    <KeyAttribute(True)>
    Public Property spo_code() As Long
        Get
            Return fspo_code
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("spo_code", fspo_code, value)
        End Set
    End Property
    Private fspo_type As Integer
    Public Property spo_type() As Integer
        Get
            Return fspo_type
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("spo_type", fspo_type, value)
        End Set
    End Property
    Private fspo_codeElement As Integer
    Public Property spo_codeElement() As Integer
        Get
            Return fspo_codeElement
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("spo_codeElement", fspo_codeElement, value)
        End Set
    End Property
    Private fspo_codeChaineElement As String
    <Size(50)>
    Public Property spo_codeChaineElement() As String
        Get
            Return fspo_codeChaineElement
        End Get
        Set(ByVal value As String)
            SetPropertyValue("spo_codeChaineElement", fspo_codeChaineElement, value)
        End Set
    End Property
    Private fspo_designation As String
    Public Property spo_designation() As String
        Get
            Return fspo_designation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("spo_designation", fspo_designation, value)
        End Set
    End Property
    Private fspo_estRealise As Boolean
    Public Property spo_estRealise() As Boolean
        Get
            Return fspo_estRealise
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("spo_estRealise", fspo_estRealise, value)
        End Set
    End Property
    Private fspo_dateRealisation As DateTime
    Public Property spo_dateRealisation() As DateTime
        Get
            Return fspo_dateRealisation
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("spo_dateRealisation", fspo_dateRealisation, value)
        End Set
    End Property
    Private fspo_dateCreation As DateTime
    Public Property spo_dateCreation() As DateTime
        Get
            Return fspo_dateCreation
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("spo_dateCreation", fspo_dateCreation, value)
        End Set
    End Property
    Private fspo_userCreation As String
    <Size(255)>
    Public Property spo_userCreation() As String
        Get
            Return fspo_userCreation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("spo_userCreation", fspo_userCreation, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the queue was walked without an exception, even if nothing printed; an
    ''' exception is logged through LogMsg and yields False, while entries already committed stay
    ''' committed.
    ''' </summary>
    Public Shared Function ImprimeCommande(uow As UnitOfWork, nbElementAImprimer As Integer, TxtEditLog As DevExpress.XtraEditors.TextEdit) As Boolean
        Dim res As Boolean
        Try
            ' No sort order is given, so entries are processed in whatever order the database
            ' returns them.
            Using coll As XPCollection(Of SPOOLER) = New XPCollection(Of SPOOLER)(uow, CriteriaOperator.And(New BinaryOperator("spo_type", enumSpoolerType.IMPRESSION),
                                                                                                     New BinaryOperator("spo_estRealise", False)
                                                                                                     ))
                ' Only printed entries count towards the batch size, so entries whose document is
                ' gone cannot fill every batch. 0, as for TopReturnedObjects, means no limit.
                Dim nbImprime As Integer = 0
                For Each elemSpool As SPOOLER In coll
                    ' Example: limit 3, five pending entries, the second without a document:
                    ' entries 1, 3 and 4 print, the second stays pending, and the loop exits
                    ' before the fifth.
                    If nbElementAImprimer > 0 AndAlso nbImprime >= nbElementAImprimer Then Exit For
                    If Not IsNothing(TxtEditLog) Then
                        TxtEditLog.Text = "Action :" & elemSpool.spo_designation
                        ' DoEvents lets the form repaint the log text mid-loop, and also lets
                        ' other UI events run during the batch.
                        Application.DoEvents()
                    End If
                    Dim monDoc As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", elemSpool.spo_codeElement))
                    ' An entry without a matching document stays unfinished and is read again on
                    ' the next call.
                    If Not IsNothing(monDoc) Then
                        monDoc.imprimerWeb(uow, Nothing)
                        elemSpool.fspo_estRealise = True
                        elemSpool.spo_dateRealisation = Date.Now
                        ' Committing per entry keeps each printed document recorded if a later one
                        ' throws; it also saves any other pending change in the same unit of work.
                        uow.CommitChanges()
                        nbImprime += 1
                    End If
                Next
            End Using
            res = True
        Catch ex As Exception
            LogMsg(ex)
            res = False
        End Try
        Return res
    End Function
End Class
End Namespace
