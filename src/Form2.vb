''' <summary>
''' Shows the finishing time from Form1's Label2, loads the scores table, and on submit inserts the
''' typed name with that time as a score and reloads; Button1 ends the whole program.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MatchingGameScoresTableAdapter.Fill(Me.DataSet1.MatchingGameScores)
        Label2.Text = "Congradulations! Your time was " & Form1.Label2.Text & " seconds!"
    End Sub

    Private Sub SubmitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitButton.Click
        If (TextBox1.Text = "") Then
            MsgBox("You must enter in a name before posting your score.")
            Return
        End If
        ' The name is cut to its first 19 characters, and CInt throws if the label text isn't
        ' numeric.
        Me.MatchingGameScoresTableAdapter.Insert(Strings.Left(TextBox1.Text, 19), CInt(Form1.Label2.Text))
        Me.MatchingGameScoresTableAdapter.Fill(Me.DataSet1.MatchingGameScores)
        SubmitButton.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub
End Class
