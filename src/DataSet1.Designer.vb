Imports MySqlConnector

'''<summary>
'''Typed DataSet over the scores database: the table MatchingGameScores (Name, Score).
'''</summary>
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Private tableMatchingGameScores As MatchingGameScoresDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet1"
        Me.tableMatchingGameScores = New MatchingGameScoresDataTable()
        Me.Tables.Add(Me.tableMatchingGameScores)
    End Sub

    Public ReadOnly Property MatchingGameScores() As MatchingGameScoresDataTable
        Get
            Return Me.tableMatchingGameScores
        End Get
    End Property

    Partial Public Class MatchingGameScoresDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("MatchingGameScores")
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("Score", GetType(Integer))
        End Sub
    End Class
End Class

Namespace DataSet1TableAdapters

    '''<summary>
    '''Reads and writes DataSet1.MatchingGameScores through My.Settings.ScoresConnectionString.
    '''</summary>
    Partial Public Class MatchingGameScoresTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill() As Boolean = True

        Private Function NewConnection() As MySqlConnection
            Return New MySqlConnection(My.Settings.ScoresConnectionString)
        End Function

        ' Lowest time first.
        Public Function Fill(ByVal dataTable As DataSet1.MatchingGameScoresDataTable) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Using adapter As New MySqlDataAdapter("SELECT Name, Score FROM MatchingGameScores ORDER BY Score, Name", NewConnection())
                Return adapter.Fill(dataTable)
            End Using
        End Function

        Public Function Insert(ByVal Name As String, ByVal Score As Integer) As Integer
            Using connection As MySqlConnection = NewConnection(), command As New MySqlCommand("INSERT INTO MatchingGameScores (Name, Score) VALUES (@Name, @Score)", connection)
                command.Parameters.AddWithValue("@Name", Name)
                command.Parameters.AddWithValue("@Score", Score)
                connection.Open()
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
