' Fills a Word report template with the form's computed results and charts, then saves it as a new
' document. The click handler first requires three indicator flags to be set. It then opens the
' template through late-bound Word automation, writes the current time and text box values into
' named bookmarks, and pastes chart images at picture bookmarks. Each chart is drawn by calling
' another handler or DrawMS and is copied through the clipboard. The graph controls are switched
' to a white background with a blue line for capture, then restored to black and yellow.
Option Compare Text

Partial Public Class Frm5
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' Declared as Object so every Word call is late-bound; one Wrange variable is reused for
        ' each bookmark in turn.
        Dim Wapp, Wdoc, Wrange As Object
        Dim myrtime As String
        Try
            ' All three flags must be True to continue; Or evaluates every operand, so any single
            ' False value stops report generation.
            If Not Led4.Value Or Not Led5.Value Or Not Led6.Value Then
                MsgBox("请先识别数据，并进行计算，全部处理后再生成报告")
                Exit Sub
            End If
            Wapp = CreateObject("Word.Application")
            ' The Word window is made visible and is never closed here, so the user sees the
            ' finished report once it is saved.
            Wapp.Visible = True
            ' The template is resolved relative to the executable's folder; a missing file raises
            ' an error that the Catch block reports.
            Wdoc = Wapp.Documents.open(Application.StartupPath + "\report\module\temp5.doc")

            Wrange = Wdoc.Bookmarks("time").Range
            ' Now is converted to a string using the current culture's date and time format before
            ' it is written into the document.
            myrtime = Now
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmax1").Range
            ' Bookmarks ending in 1, 2 and 3 take their values from three text box groups whose
            ' numbers differ by eight: Mmax1 uses TextBox14, Mmax2 uses TextBox22 and Mmax3 uses
            ' TextBox30, and the same offset holds for the fields through avgV.
            myrtime = TextBox14.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmax2").Range
            myrtime = TextBox22.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmax3").Range
            myrtime = TextBox30.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmax1").Range
            myrtime = TextBox15.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmax2").Range
            myrtime = TextBox23.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmax3").Range
            myrtime = TextBox31.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("RMax1").Range
            myrtime = TextBox16.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("RMax2").Range
            myrtime = TextBox24.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("RMax3").Range
            myrtime = TextBox32.Text
            Wrange.Text = myrtime


            Wrange = Wdoc.Bookmarks("LMax1").Range
            myrtime = TextBox17.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("LMax2").Range
            myrtime = TextBox25.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("LMax3").Range
            myrtime = TextBox33.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("WJ1").Range
            myrtime = TextBox18.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("WJ2").Range
            myrtime = TextBox26.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("WJ3").Range
            myrtime = TextBox34.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmc1").Range
            myrtime = TextBox19.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmc2").Range
            myrtime = TextBox27.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Mmc3").Range
            myrtime = TextBox35.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmc1").Range
            myrtime = TextBox20.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmc2").Range
            myrtime = TextBox28.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Fmc3").Range
            myrtime = TextBox36.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgV1").Range
            myrtime = TextBox21.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgV2").Range
            myrtime = TextBox29.Text
            Wrange.Text = myrtime


            Wrange = Wdoc.Bookmarks("avgV3").Range
            myrtime = TextBox37.Text
            Wrange.Text = myrtime

            ' The summary bookmarks from avgM to Smax_note take single values that are not split
            ' into the three groups.
            Wrange = Wdoc.Bookmarks("avgM").Range
            myrtime = TextBox1.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgF").Range
            myrtime = TextBox5.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgW").Range
            myrtime = TextBox6.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgMmc").Range
            myrtime = TextBox7.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("avgFmc").Range
            myrtime = TextBox8.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Smax").Range
            myrtime = TextBox38.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Note1").Range
            myrtime = TextBox9.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Note2").Range
            myrtime = TextBox10.Text
            Wrange.Text = myrtime


            Wrange = Wdoc.Bookmarks("Note3").Range
            myrtime = TextBox11.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Note4").Range
            myrtime = TextBox12.Text
            Wrange.Text = myrtime

            Wrange = Wdoc.Bookmarks("Note5").Range
            myrtime = TextBox13.Text
            Wrange.Text = myrtime


            Wrange = Wdoc.Bookmarks("Smax_note").Range
            myrtime = TextBox39.Text
            Wrange.Text = myrtime

            ' These print-friendly colors must be set before the first capture and stay in place
            ' until the third image has been copied.
            WaveformGraph1.PlotAreaColor = Color.White
            WaveformGraph1.Plots(1).LineColor = Color.Blue

            ' The handler is called directly with Nothing arguments, so it must not depend on
            ' sender or e; it redraws WaveformGraph1.
            button12_Click(Nothing, Nothing) '绘制幅度曲线
            ' Clearing and then setting the clipboard replaces whatever the user had copied there.
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph1.ToImage())

            Wrange = Wdoc.Bookmarks("pic0").Range
            Wrange.paste()
            Button13_Click(Nothing, Nothing) '绘制调幅度曲线
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph1.ToImage())

            ' Collapse(0) moves the range to its end, so the next image is inserted after the
            ' previous one instead of replacing it; all three waveform images therefore follow one
            ' another at pic0.
            Wrange.Collapse(0)
            Wrange.paste()
            Button14_Click(Nothing, Nothing) '绘制调幅度曲线
            Clipboard.Clear()
            Clipboard.SetImage(WaveformGraph1.ToImage())


            ' Restoring the colors here does not affect the third image, because that image was
            ' captured before the restore.
            WaveformGraph1.PlotAreaColor = Color.Black
            WaveformGraph1.Plots(1).LineColor = Color.Yellow
            '//如果有多个图，逐步插入。使用多个书签，分别命名为pic0,pic1,pic2
            Wrange.Collapse(0)
            Wrange.paste()
            ' DrawMS with indices 1 to 3 redraws complexGraph; each result is recolored, copied,
            ' restored and pasted at pic1, pic2 and pic3 in that order.
            DrawMS(1)

            complexGraph.PlotAreaColor = Color.White
            complexGraph.Plots(0).LineColor = Color.Blue
            Clipboard.Clear()
            Clipboard.SetImage(complexGraph.ToImage())
            complexGraph.PlotAreaColor = Color.Black
            complexGraph.Plots(0).LineColor = Color.Yellow

            ' The image pasted here is the one that was copied after DrawMS(1).
            Wrange = Wdoc.Bookmarks("pic1").Range
            Wrange.paste()
            DrawMS(2)
            complexGraph.PlotAreaColor = Color.White
            complexGraph.Plots(0).LineColor = Color.Blue

            Clipboard.Clear()
            Clipboard.SetImage(complexGraph.ToImage())
            complexGraph.PlotAreaColor = Color.Black
            complexGraph.Plots(0).LineColor = Color.Yellow


            Wrange = Wdoc.Bookmarks("pic2").Range
            Wrange.paste()
            DrawMS(3)
            complexGraph.PlotAreaColor = Color.White
            complexGraph.Plots(0).LineColor = Color.Blue
            Clipboard.Clear()
            Clipboard.SetImage(complexGraph.ToImage())
            complexGraph.PlotAreaColor = Color.Black
            complexGraph.Plots(0).LineColor = Color.Yellow

            Wrange = Wdoc.Bookmarks("pic3").Range
            Wrange.paste()

            ' The filled report is written to the executable's folder, and the template file
            ' itself is left unchanged.
            Wdoc.SaveAs(Application.StartupPath + "\report5.doc")
            ' These lines only clear the local references; Word and the document remain open.
            Wrange = Nothing
            Wdoc = Nothing
            Wapp = Nothing

        Catch ex As Exception
            ' Every failure, such as a missing template, a missing bookmark or a file in use,
            ' shows this message with the error detail. Any Word window already opened is left open.
            MsgBox("报告生成失败，请关闭所有的WORD文档后重试！" & vbCrLf & ex.Message)
        End Try


    End Sub
End Class
