' Holds a Windows Forms form's state for data groups, browse status and plotting, and frees its
' component container on disposal; Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Partial Public Class Frm2
    Inherits System.Windows.Forms.Form

    '内部变量定义，主要是用于表示当前保存的是哪组数据
    Dim saveswich As Integer = 0

    '用于表示文件或文件夹是否被浏览，判断操作
    Dim isbrowse As Boolean = False

    '对数据传递的数组用double 类型的矩阵进行
    Dim Data1(5, 0), Data2(5, 0), Data3(5, 0), Data4(5, 0), Data5(5, 0), Data6(5, 0), Data7(5, 0), Data8(5, 0), data9(5, 0), data10(5, 0) As Double
    '用线性数组在这个form里面计算，然后转化为横纵数组传递
    Dim V0(-1), Azxp(-1), Vhenbai(-1), Acs(-1), AVcx(-1), Gangle(-1) As Double

    '图六图七的鼠标绑定事件的bool变量
    Dim cursorStatus As Boolean = True

    Dim isOrigDataPlots As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form disposal run even if disposing the component list
        ' throws.
        Try
            ' Frees the container only on explicit disposal, not finalization, and only if it
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

End Class
