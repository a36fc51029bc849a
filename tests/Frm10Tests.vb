Imports TORMEREL

Public Class Frm10Tests
    <Fact>
    Public Sub ThreeRunsGiveTorqueAndForceWithTheirMeans()
        Ui.Run(Sub()
                   Dim f As Frm10 = TORMEREL.My.MyProject.Forms.Frm10
                   Frm9Tests.ImportAndRun(f)
                   Dim g As DataGridView = f.DataGridView1
                   Assert.Equal(2, g.Rows.Count)
                   For n As Integer = 1 To 4
                       Dim torque As Double = 1 + If(n = 4, 2, n) + 0.01 * Frm9Tests.Delta
                       Assert.Equal(torque.ToString("0.00"), g.Item(n, 0).Value)
                       Assert.Equal((torque * 200 / 40).ToString("0.00"), g.Item(n, 1).Value)
                   Next
               End Sub)
    End Sub
End Class
