Public Class Form1

    Private random As New Random
    ' The cards turned up this turn; Nothing until clicked.
    Private firstClicked As Label = Nothing
    Private secondClicked As Label = Nothing

    ' Deals eight pairs of icons face down at random into the sixteen cells, and starts the clock.
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim icons As New List(Of Char)("♠♠♣♣♥♥♦♦★★☀☀☂☂♫♫")
        While icons.Count > 0
            Dim card As New Label
            card.Dock = DockStyle.Fill
            card.TextAlign = ContentAlignment.MiddleCenter
            Dim index As Integer = random.Next(icons.Count)
            card.Text = icons(index)
            icons.RemoveAt(index)
            AddHandler card.Click, AddressOf Card_Click
            ' A quick click on a second card comes as a DoubleClick under Mono.
            AddHandler card.DoubleClick, AddressOf Card_Click
            TableLayoutPanel1.Controls.Add(card)
            ' A card is face down while its icon has the colour of its background, the grid's.
            card.ForeColor = card.BackColor
        End While
        Timer2.Start()
    End Sub

    Private Sub Card_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim card As Label = CType(sender, Label)
        If Timer1.Enabled OrElse card.ForeColor <> card.BackColor Then
            Return
        End If
        card.ForeColor = Color.Black
        If firstClicked Is Nothing Then
            firstClicked = card
            Return
        End If
        secondClicked = card
        If firstClicked.Text <> secondClicked.Text Then
            ' Timer1_Tick turns the pair back after the pause.
            Timer1.Start()
            Return
        End If
        firstClicked = Nothing
        secondClicked = Nothing
        For Each other As Label In TableLayoutPanel1.Controls
            If other.ForeColor = other.BackColor Then
                Return
            End If
        Next
        Timer2.Stop()
        Form2.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        firstClicked.ForeColor = firstClicked.BackColor
        secondClicked.ForeColor = secondClicked.BackColor
        firstClicked = Nothing
        secondClicked = Nothing
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Label2.Text = CStr(CInt(Label2.Text) + 1)
    End Sub
End Class
