''' <summary>
''' Tests the game through Form1's default instance, which the constructor shows and whose sixteen
''' card labels it captures; a card is face up when its ForeColor differs from its BackColor.
''' PumpUntil runs the message loop so that Timer1's pause and Timer2's clock tick. One test checks
''' the deal, a match whose second click arrives as a DoubleClick, that clicks on a face-up card or
''' on a third card during a mismatch are ignored, and that the mismatch turns back. The other
''' matches every pair and expects Form2 with the final time and a stopped clock. Dispose sets both
''' default forms to Nothing so the next test gets new ones.
''' </summary>
Public Class GameTests
    Inherits ScoresDatabaseTest
    Implements IDisposable

    Private ReadOnly game As Form1 = Matching_Game.My.MyProject.Forms.Form1
    Private ReadOnly cards As List(Of Label)

    Public Sub New()
        game.Show()
        cards = game.TableLayoutPanel1.Controls.Cast(Of Label)().ToList()
    End Sub

    Private Shared Function FaceUp(ByVal card As Label) As Boolean
        Return card.ForeColor <> card.BackColor
    End Function

    <Fact>
    Public Sub StartsFaceDownKeepsAMatchUpAndTurnsAMismatchBack()
        Assert.Equal(16, cards.Count)
        Assert.All(cards.GroupBy(Function(card) card.Text), Sub(pair) Assert.Equal(2, pair.Count()))
        Assert.DoesNotContain(cards, AddressOf FaceUp)
        Assert.True(PumpUntil(Function() game.Label2.Text = "1", 3))

        Dim first As Label = cards(0)
        Dim rest As List(Of Label) = cards.Where(Function(card) card.Text <> first.Text).ToList()
        Dim other As Label = rest.First(Function(card) card.Text <> rest(0).Text)
        Dim third As Label = rest.First(Function(card) card IsNot rest(0) AndAlso card IsNot other)
        Click(first)
        ' A quick second click, as Mono sends it.
        Click(cards.Last(Function(card) card.Text = first.Text), "OnDoubleClick")
        Click(first)
        Click(rest(0))
        Click(other)
        Click(third)
        Assert.True(FaceUp(rest(0)) AndAlso FaceUp(other))
        Assert.False(FaceUp(third))

        Assert.True(PumpUntil(Function() Not FaceUp(other), 3))
        Assert.Equal(2, cards.Where(AddressOf FaceUp).Count())
        Assert.True(FaceUp(first))
    End Sub

    <Fact>
    Public Sub WinningStopsTheClockAndOpensTheHighScoresWithTheTime()
        PumpUntil(Function() game.Label2.Text = "1", 3)
        For Each pair As IGrouping(Of String, Label) In cards.GroupBy(Function(card) card.Text)
            Assert.Empty(Application.OpenForms.OfType(Of Form2)())
            Click(pair.First())
            Click(pair.Last())
        Next
        Dim time As String = game.Label2.Text
        Dim highScores As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("Congradulations! Your time was " & time & " seconds!", highScores.Label2.Text)
        PumpUntil(Function() False, 1.5)
        Assert.Equal(time, game.Label2.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Matching_Game.My.MyProject.Forms.Form2 = Nothing
        Matching_Game.My.MyProject.Forms.Form1 = Nothing
    End Sub
End Class
