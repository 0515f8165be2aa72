' Defines an Entity Framework ObjectContext for the MatchingGameScores entity set and the
' MatchingGameScore entity that set holds. Each constructor picks a connection source and names
' the default container. Each then turns on lazy loading and calls the OnContextCreated partial
' hook, which does nothing unless another part of the partial class implements it. The entity set
' is created on first access and then cached. Score rows are keyed on both Name and Score, and the
' property setters raise change notifications only when the value really differs, so the context
' tracks only real edits.
Imports System
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Partial Public Class MatchingEntities
    Inherits ObjectContext
    Public Sub New()
        ' Resolves the connection string from the application config entry named MatchingEntities.
        MyBase.New("name=MatchingEntities", "MatchingEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "MatchingEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "MatchingEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Partial Private Sub OnContextCreated()
    End Sub

#Region "ObjectSet Properties"

    Public ReadOnly Property MatchingGameScores() As ObjectSet(Of MatchingGameScore)
        Get
            ' The set is created on first access and reused afterwards, so each context hands out
            ' a single ObjectSet instance.
            If (Me._MatchingGameScores Is Nothing) Then
                Me._MatchingGameScores = MyBase.CreateObjectSet(Of MatchingGameScore)("MatchingGameScores")
            End If
            Return Me._MatchingGameScores
        End Get
    End Property
    Private _MatchingGameScores As ObjectSet(Of MatchingGameScore)

#End Region
#Region "AddTo Methods"

    '''<summary>
    '''Deprecated Method for adding a new object to the MatchingGameScores EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
    '''</summary>
    Public Sub AddToMatchingGameScores(ByVal matchingGameScore As MatchingGameScore)
        ' Attaches the entity to the context in the Added state; it reaches the database only when
        ' SaveChanges is called.
        MyBase.AddObject("MatchingGameScores", matchingGameScore)
    End Sub

#End Region

End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 DataContract(IsReference:=True),  _
 EdmEntityTypeAttribute(NamespaceName:="ScoresModel", Name:="MatchingGameScore")>  _
Partial Public Class MatchingGameScore
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new MatchingGameScore object.
    '''</summary>
    '''<param name="name">Initial value of Name.</param>
    '''<param name="score">Initial value of Score.</param>
    Public Shared Function CreateMatchingGameScore(ByVal name As String, ByVal score As Integer) As MatchingGameScore
        Dim matchingGameScore As MatchingGameScore = New MatchingGameScore
        matchingGameScore.Name = name
        matchingGameScore.Score = score
        Return matchingGameScore
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),  _
     DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ' Skipping equal values avoids spurious change notifications, so an entity stays
            ' Unchanged when a setter is given its current value.
            If (_Name <> value) Then
                ReportPropertyChanging("Name")
                ' Passing False makes SetValidValue reject Nothing, which matches the non-nullable
                ' key mapping of Name.
                _Name = StructuralObject.SetValidValue(value, False)
                ReportPropertyChanged("Name")
            End If
        End Set
    End Property
    Private _Name As String

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),  _
     DataMemberAttribute()>  _
    Public Property Score() As Integer
        Get
            Return _Score
        End Get
        Set(ByVal value As Integer)
            ' This uses the same change-only guard as Name; an Integer has no null case to check.
            If (_Score <> value) Then
                ReportPropertyChanging("Score")
                _Score = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("Score")
            End If
        End Set
    End Property
    Private _Score As Integer

#End Region

End Class
