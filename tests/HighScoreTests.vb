Imports System.Reflection

''' <summary>
''' Each test gets a new Form2 and a random time from 1 to 9999, written into the default Form1's
''' clock label; the tests expect Form2's message and stored score to carry that time.
''' </summary>
Public Class HighScoreTests
    Inherits ScoresDatabaseTest
    Implements IDisposable

    Private ReadOnly highScores As New Form2
    ' Longer than the 19 characters that Form2 keeps, and new at each run.
    Private ReadOnly name As String = "Player " & Guid.NewGuid().ToString("N")
    Private ReadOnly time As Integer = New Random().Next(1, 10000)

    Public Sub New()
        Matching_Game.My.MyProject.Forms.Form1.Label2.Text = CStr(time)
    End Sub

    Private Shared Function StoredCount() As Integer
        Dim table As New DataSet1.MatchingGameScoresDataTable
        ' Fill returns the number of rows it loaded, so this counts every stored score.
        Return New DataSet1TableAdapters.MatchingGameScoresTableAdapter().Fill(table)
    End Function

    <Fact>
    Public Sub OpensWithTheTimeAndTheStoredScoresLowestFirst()
        ' The row is stored already cut to 19 characters and before Show, so the grid is expected
        ' to include it.
        Call New DataSet1TableAdapters.MatchingGameScoresTableAdapter().Insert(name.Substring(0, 19), time)
        highScores.Show()
        Assert.Equal("Congradulations! Your time was " & time & " seconds!", highScores.Label2.Text)
        Dim rows As List(Of Tuple(Of String, Integer)) = GridRows(highScores)
        ' Compares the scores in shown order with the same scores sorted, so any row out of
        ' ascending order fails the test.
        Assert.Equal(rows.Select(Function(row) row.Item2).OrderBy(Function(score) score), rows.Select(Function(row) row.Item2))
        Assert.Contains(Tuple.Create(name.Substring(0, 19), time), rows)
    End Sub

    <Fact>
    Public Sub PostingStoresTheCutNameWithTheTimeShowsItAndTurnsSubmitOff()
        highScores.Show()
        ' The full name is typed, but the expected row carries only its first 19 characters.
        highScores.TextBox1.Text = name
        highScores.SubmitButton.PerformClick()
        Assert.Contains(Tuple.Create(name.Substring(0, 19), time), GridRows(highScores))
        Assert.False(highScores.SubmitButton.Enabled)
    End Sub

    <Fact>
    Public Sub AnEmptyNameIsRefusedWithAMessageAndStoresNothing()
        highScores.Show()
        Dim stored As Integer = StoredCount()
        Dim shown As String = Nothing
        ' The test expects a modal message box that blocks PerformClick. This timer ticks inside
        ' that box's loop, gathers the string fields of the last open form, and closes it so that
        ' PerformClick can return.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick,
            Sub()
                closer.Stop()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().Last()
                shown = String.Join("|", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Select(Function(field) TryCast(field.GetValue(box), String)))
                box.Close()
            End Sub
        highScores.SubmitButton.PerformClick()
        Assert.Contains("You must enter in a name before posting your score.", shown)
        ' An unchanged count and a still-enabled Submit button show that the empty name was
        ' refused.
        Assert.Equal(stored, StoredCount())
        Assert.True(highScores.SubmitButton.Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        highScores.Dispose()
        Matching_Game.My.MyProject.Forms.Form1 = Nothing
    End Sub
End Class
