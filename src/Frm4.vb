Public Class Frm4
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAvgD1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAvgD2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led

    Public Sub New()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStripTextBox2 = New System.Windows.Forms.TextBox
        Me.TextBoxAvgD1 = New System.Windows.Forms.TextBox
        Me.TextBoxAvgD2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox With {.Name = "TextBox3"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox3)
        Me.TextBox4 = New System.Windows.Forms.TextBox With {.Name = "TextBox4"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox4)
        Me.TextBox5 = New System.Windows.Forms.TextBox With {.Name = "TextBox5"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox5)
        Me.TextBox6 = New System.Windows.Forms.TextBox With {.Name = "TextBox6"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox6)
        Me.TextBox9 = New System.Windows.Forms.TextBox With {.Name = "TextBox9"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox9)
        Me.TextBox10 = New System.Windows.Forms.TextBox With {.Name = "TextBox10"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox10)
        Me.TextBox11 = New System.Windows.Forms.TextBox With {.Name = "TextBox11"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox11)
        Me.TextBox12 = New System.Windows.Forms.TextBox With {.Name = "TextBox12"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox12)
        Me.TextBox16 = New System.Windows.Forms.TextBox With {.Name = "TextBox16"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox16)
        Me.TextBox17 = New System.Windows.Forms.TextBox With {.Name = "TextBox17"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox17)
        Me.TextBox18 = New System.Windows.Forms.TextBox With {.Name = "TextBox18"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox18)
        Me.TextBox19 = New System.Windows.Forms.TextBox With {.Name = "TextBox19"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox19)
        Me.TextBox22 = New System.Windows.Forms.TextBox With {.Name = "TextBox22"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox22)
        Me.TextBox23 = New System.Windows.Forms.TextBox With {.Name = "TextBox23"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox23)
        Me.TextBox24 = New System.Windows.Forms.TextBox With {.Name = "TextBox24"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox24)
        Me.TextBox25 = New System.Windows.Forms.TextBox With {.Name = "TextBox25"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox25)
        Me.TextBox28 = New System.Windows.Forms.TextBox With {.Name = "TextBox28"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox28)
        Me.TextBox29 = New System.Windows.Forms.TextBox With {.Name = "TextBox29"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox29)
        Me.TextBox30 = New System.Windows.Forms.TextBox With {.Name = "TextBox30"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox30)
        Me.TextBox31 = New System.Windows.Forms.TextBox With {.Name = "TextBox31"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox31)
        Me.TextBox34 = New System.Windows.Forms.TextBox With {.Name = "TextBox34"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox34)
        Me.TextBox35 = New System.Windows.Forms.TextBox With {.Name = "TextBox35"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox35)
        Me.TextBox36 = New System.Windows.Forms.TextBox With {.Name = "TextBox36"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox36)
        Me.TextBox37 = New System.Windows.Forms.TextBox With {.Name = "TextBox37"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox37)
        Me.TextBox40 = New System.Windows.Forms.TextBox With {.Name = "TextBox40"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox40)
        Me.TextBox41 = New System.Windows.Forms.TextBox With {.Name = "TextBox41"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox41)
        Me.TextBox42 = New System.Windows.Forms.TextBox With {.Name = "TextBox42"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox42)
        Me.TextBox43 = New System.Windows.Forms.TextBox With {.Name = "TextBox43"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox43)
        Me.TextBox46 = New System.Windows.Forms.TextBox With {.Name = "TextBox46"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox46)
        Me.TextBox47 = New System.Windows.Forms.TextBox With {.Name = "TextBox47"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox47)
        Me.TextBox48 = New System.Windows.Forms.TextBox With {.Name = "TextBox48"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox48)
        Me.TextBox49 = New System.Windows.Forms.TextBox With {.Name = "TextBox49"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox49)
        Me.TextBox52 = New System.Windows.Forms.TextBox With {.Name = "TextBox52"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox52)
        Me.TextBox53 = New System.Windows.Forms.TextBox With {.Name = "TextBox53"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox53)
        Me.TextBox54 = New System.Windows.Forms.TextBox With {.Name = "TextBox54"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox54)
        Me.TextBox55 = New System.Windows.Forms.TextBox With {.Name = "TextBox55"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox55)
        Me.TextBox58 = New System.Windows.Forms.TextBox With {.Name = "TextBox58"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox58)
        Me.TextBox59 = New System.Windows.Forms.TextBox With {.Name = "TextBox59"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox59)
        Me.TextBox60 = New System.Windows.Forms.TextBox With {.Name = "TextBox60"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox60)
        Me.TextBox61 = New System.Windows.Forms.TextBox With {.Name = "TextBox61"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox61)
        Me.TextBox64 = New System.Windows.Forms.TextBox With {.Name = "TextBox64"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox64)
        Me.TextBox65 = New System.Windows.Forms.TextBox With {.Name = "TextBox65"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox65)
        Me.TextBox66 = New System.Windows.Forms.TextBox With {.Name = "TextBox66"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox66)
        Me.TextBox67 = New System.Windows.Forms.TextBox With {.Name = "TextBox67"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox67)
        Me.TextBox70 = New System.Windows.Forms.TextBox With {.Name = "TextBox70"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox70)
        Me.TextBox71 = New System.Windows.Forms.TextBox With {.Name = "TextBox71"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox71)
        Me.TextBox72 = New System.Windows.Forms.TextBox With {.Name = "TextBox72"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox72)
        Me.TextBox73 = New System.Windows.Forms.TextBox With {.Name = "TextBox73"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox73)
        Me.TextBox100 = New System.Windows.Forms.TextBox With {.Name = "TextBox100"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox100)
        Me.TextBox101 = New System.Windows.Forms.TextBox With {.Name = "TextBox101"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox101)
        Me.TextBox102 = New System.Windows.Forms.TextBox With {.Name = "TextBox102"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox102)
        Me.TextBox103 = New System.Windows.Forms.TextBox With {.Name = "TextBox103"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox103)
        Me.TextBox104 = New System.Windows.Forms.TextBox With {.Name = "TextBox104"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox104)
        Me.TextBox105 = New System.Windows.Forms.TextBox With {.Name = "TextBox105"}
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox105)
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led
    End Sub
End Class
