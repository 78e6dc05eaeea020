Imports FloatingIcons

''' <summary>The main program's start and its mode windows (issue 6).</summary>
Public Class MainProgramTests
    <Fact>
    Public Sub FreeStartScreenShowsTheNewsAndItsModeButtonOpensThatModeWindow()
        StartProgramState()
        Modal(Of FreeEditionForm)(Sub() ToolLauncher.LaunchTool("fre1"),
            Sub(f)
                Assert.True(Pump(5000, Function() f.TxtInf1.Text.Contains("2026/12/01")))
                f.BtnAas1.PerformClick()
            End Sub)
        Assert.Equal("aas", MainModule.FlowCommand)
        Modal(Of MultiClickForm2)(Sub() ToolLauncher.LaunchTool("aas1"),
            Sub(f)
                Pump(500)
                Assert.Equal(2, f.PatternSpread.ActiveSheet.RowCount)
                Assert.Equal(3, f.MouseFormSpread.ActiveSheet.RowCount)
                f.Close()
            End Sub)
        Assert.Equal("end", MainModule.FlowCommand)
    End Sub
End Class
