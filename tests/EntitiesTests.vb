''' <summary>
''' Saves a score of 3 under a fresh 19-character name through one MatchingEntities context, reads
''' it back through a second, new context, and then expects that same name and score among the rows
''' that a shown Form2 grid lists.
''' </summary>
Public Class EntitiesTests
    Inherits ScoresDatabaseTest

    <Fact>
    Public Sub SavedScoreIsReadBackAndShownInTheHighScoreGrid()
        Dim name As String = Guid.NewGuid().ToString("N").Substring(0, 19)
        Using context As New MatchingEntities()
            context.AddToMatchingGameScores(MatchingGameScore.CreateMatchingGameScore(name, 3))
            context.SaveChanges()
        End Using
        Using context As New MatchingEntities()
            Assert.Equal({3}, context.MatchingGameScores.Where(Function(score) score.Name = name).Select(Function(score) score.Score).ToList())
        End Using
        Using highScores As New Form2
            highScores.Show()
            Assert.Contains(Tuple.Create(name, 3), GridRows(highScores))
        End Using
    End Sub
End Class
