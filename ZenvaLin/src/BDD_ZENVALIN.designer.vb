Option Strict Off
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System

<NonPersistent>
Public Class pieceJointe
    Inherits DevExpress.Xpo.XPLiteObject
    Private _chemin As String

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Sub New(ByVal session As Session, ByVal sChemin As String)
        MyBase.New(session)
        chemin = sChemin
    End Sub

    <NonPersistentAttribute>
    Public Property chemin() As String
        Get
            Return _chemin
        End Get
        Set(ByVal value As String)
            _chemin = value
        End Set
    End Property
    Public ReadOnly Property fichier() As String
        Get
            Return Ralnono.Core.Fichier.getNomFichier(chemin)
        End Get
    End Property
End Class
<Persistent("VERROU")>
Public Class VERROU
    Inherits DevExpress.Xpo.XPLiteObject
    Private _ver_cle As String
    Public Sub New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(False), Persistent("ver_cle"), Size(255)>
    Public Property ver_cle() As String
        Get
            Return _ver_cle
        End Get
        Set(ByVal value As String)
            If _ver_cle = value Then
                Return
            End If
            OnChanged("ver_cle", ver_cle, value)
            _ver_cle = value
        End Set
    End Property
    Private _ver_user As String
    <Persistent("ver_user"), Size(255)>
    Public Property ver_user() As String
        Get
            Return _ver_user
        End Get
        Set(ByVal value As String)
            If _ver_user = value Then
                Return
            End If
            OnChanged("ver_user", ver_user, value)
            _ver_user = value
        End Set
    End Property
    Private _ver_datecreation As Date
    <Persistent("ver_datecreation")>
    Public Property ver_datecreation() As Date
        Get
            Return _ver_datecreation
        End Get
        Set(ByVal value As Date)
            If _ver_datecreation = value Then
                Return
            End If
            OnChanged("ver_datecreation", ver_datecreation, value)
            _ver_datecreation = value
        End Set
    End Property
    Private _ver_datemodif As Date
    <Persistent("ver_datemodif")>
    Public Property ver_datemodif() As Date
        Get
            Return _ver_datemodif
        End Get
        Set(ByVal value As Date)
            If _ver_datemodif = value Then
                Return
            End If
            OnChanged("ver_datemodif", ver_datemodif, value)
            _ver_datemodif = value
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property libelle() As String
        Get
            Dim lignes As String() = ver_cle.Split("_"c)

            If lignes.Length > 0 Then
                Select Case lignes(0)
                    Case "ARTICLE"
                        Return lignes(0) & " " & lignes(1)

                    Case "OF"
                        Return lignes(0) & " " & lignes(1)

                    Case "Client"
                        Return lignes(0) & " " & lignes(1)

                    Case 10 ' Commande client
                        Dim _docEntete = Session.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_piece", lignes(1)))
                        If _docEntete IsNot Nothing Then
                            Return "Commande " & _docEntete.doe_piece
                        Else
                            Return "Commande " & lignes(1)
                        End If

                    Case 20 ' Bon de livraison
                        Dim _docEntete = Session.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_piece", lignes(1)))
                        If _docEntete IsNot Nothing Then
                            Return "Commande " & _docEntete.doe_piece
                        Else
                            Return "Commande " & lignes(1)
                        End If

                    Case 30 ' Devis
                        Dim _docEntete = Session.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_piece", lignes(1)))
                        If _docEntete IsNot Nothing Then
                            Return "Devis " & _docEntete.doe_piece
                        Else
                            Return "Devis " & lignes(1)
                        End If

                End Select
            End If

            Return ""
        End Get
    End Property

    Public Class PropertyNames
        Public Const ver_code As String = "ver_code"
        Public Const ver_cle As String = "ver_cle"
        Public Const ver_user As String = "ver_user"
        Public Const ver_datecreation As String = "ver_datecreation"
        Public Const ver_datemodif As String = "ver_datemodif"
    End Class
    Public Class Fields
        Public Shared ReadOnly Property ver_code() As OperandProperty
            Get
                Return New OperandProperty("ver_code")
            End Get
        End Property
        Public Shared ReadOnly Property ver_cle() As OperandProperty
            Get
                Return New OperandProperty("ver_cle")
            End Get
        End Property
        Public Shared ReadOnly Property ver_user() As OperandProperty
            Get
                Return New OperandProperty("ver_user")
            End Get
        End Property
        Public Shared ReadOnly Property ver_datecreation() As OperandProperty
            Get
                Return New OperandProperty("ver_datecreation")
            End Get
        End Property
        Public Shared ReadOnly Property ver_datemodif() As OperandProperty
            Get
                Return New OperandProperty("ver_datemodif")
            End Get
        End Property
    End Class
End Class
