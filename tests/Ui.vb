Imports System.Configuration
Imports System.Reflection

' Windows Forms and the forms' default instances belong to one thread: no test runs beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui

    ' Raises a control's Click event, as a mouse click on it does, or another event that its method names.
    Sub Click(ByVal control As Control, Optional ByVal method As String = "OnClick")
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ' Runs the message loop, so that timers tick, until done() or the seconds are up.
    Function PumpUntil(ByVal done As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    ' The Name and Score of each row that a high-score grid shows, in order.
    Function GridRows(ByVal highScores As Form2) As List(Of Tuple(Of String, Integer))
        Return highScores.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(row) Tuple.Create(CStr(row.Cells(0).Value), CInt(row.Cells(1).Value))).ToList()
    End Function
End Module

' Mono's settings provider reads the config file of the entry assembly, and the test runner's domain
' has none: the tests hand My.Settings the connection string that App.config gives the program.
Public MustInherit Class ScoresDatabaseTest

    Shared Sub New()
        Dim settings As ClientSettingsSection = CType(ConfigurationManager.GetSection("applicationSettings/Matching_Game.My.MySettings"), ClientSettingsSection)
        Matching_Game.My.MySettings.Default("ScoresConnectionString") = settings.Settings.Get("ScoresConnectionString").Value.ValueXml.InnerText
    End Sub
End Class
