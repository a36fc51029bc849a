' Turns menu-item clicks into calls to ShowFPn and Showpower on Frm12, each with fixed integer
' arguments, so every item picks one view. For ShowFPn, the first argument is 1, 2 or 3 for the
' numbered item and 0 for the 三次平均 item. The second argument is shared by every item in one menu
' group: 3, 5 or 2. Showpower takes only the first kind of argument. The handlers keep no state
' and need no call order.
Partial Public Class Frm12
    Inherits System.Windows.Forms.Form


    Private Sub 第三次ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第三次ToolStripMenuItem2.Click
        ' Group value 3 here, while the ToolStripMenuItem3 handlers pass 5 and the
        ' ToolStripMenuItem4 handlers pass 2.
        ShowFPn(3, 3)
    End Sub

    Private Sub 三次平均ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index 0 is passed only by the 三次平均 handlers.
        ShowFPn(0, 3)
    End Sub

    Private Sub 第一次ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第一次ToolStripMenuItem3.Click
        ShowFPn(1, 5)
    End Sub

    Private Sub 第二次ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第二次ToolStripMenuItem3.Click
        ShowFPn(2, 5)
    End Sub

    Private Sub 第三次ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第三次ToolStripMenuItem3.Click
        ShowFPn(3, 5)
    End Sub

    Private Sub 三次平均ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowFPn(0, 5)
    End Sub

    Private Sub 第一次ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第一次ToolStripMenuItem4.Click
        ShowFPn(1, 2)
    End Sub

    Private Sub 第二次ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第二次ToolStripMenuItem4.Click
        ShowFPn(2, 2)
    End Sub

    Private Sub 第三次ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第三次ToolStripMenuItem4.Click
        ShowFPn(3, 2)
    End Sub

    Private Sub 三次平均ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowFPn(0, 2)
    End Sub

    Private Sub 第一次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第一次ToolStripMenuItem.Click
        ' Showpower takes no group value, only the index.
        Showpower(1)
    End Sub

    Private Sub 第二次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第二次ToolStripMenuItem.Click
        Showpower(2)
    End Sub

    Private Sub 第三次ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 第三次ToolStripMenuItem.Click
        Showpower(3)
    End Sub
    Private Sub 三次平均ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Showpower(0)
    End Sub
End Class
