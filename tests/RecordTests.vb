Public Class RecordTests

    Private Shared Sub Klicken(x As Integer, y As Integer)
        Dim xdotool As Process = Process.Start("xdotool", String.Format("mousemove {0} {1} mousedown 1 sleep 0.15 mouseup 1", x, y))
        Warten(Function() xdotool.HasExited)
    End Sub

    <Fact>
    Public Sub ClicksOutsideTheWindowBecomeSleepAndClickSteps()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Mit_Dialogen(Sub() f.btn_RecordNewScript.PerformClick(), Antwort(DialogResult.OK, "Aufnahme"))
                         Assert.Equal("True", f.btn_RecordNewScript.Tag)
                         Assert.NotNull(f.btn_RecordNewScript.BackgroundImage)
                         Klicken(20, 30)
                         Dim innen As Point = f.dgv_Steps.PointToScreen(New Point(150, 200))
                         Klicken(innen.X, innen.Y)
                         Dim pause As Date = Date.Now.AddMilliseconds(700)
                         Warten(Function() Date.Now > pause)
                         Klicken(1200, 1000)
                         f.btn_RecordNewScript.PerformClick()
                         Assert.Equal("False", f.btn_RecordNewScript.Tag)
                         Assert.Equal("Aufnahme", f.cbb_Scripts.SelectedItem)
                         Assert.Equal({"sleep", "click", "sleep", "click"}, f.Schritte.Select(Function(s) s.Art))
                         Assert.Equal("X=20; Y=30; Clicks=1; Delay=20", f.Schritte(1).Parameter)
                         Assert.Equal("X=1200; Y=1000; Clicks=1; Delay=20", f.Schritte(3).Parameter)
                         Assert.InRange(CInt(Val(f.Schritte(2).Parameter)), 700, 5000)
                     End Sub)
    End Sub
End Class
