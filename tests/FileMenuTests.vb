Imports Bravo_Vision_v0._0

Public Class FileMenuTests

    ''' <summary>
    ''' Types a path into a file dialog and confirms it, once the dialog has had half a second to
    ''' settle: under Mono, a file dialog confirmed in its first moments sometimes hangs.
    ''' </summary>
    Private Shared Sub Choose(ByVal Dialog As Form, ByVal Path As String)
        ' A busy wait with DoEvents, rather than a sleep, keeps the dialog's message loop running
        ' through the half second.
        Dim Settle As Stopwatch = Stopwatch.StartNew()
        While Settle.ElapsedMilliseconds < 500
            Application.DoEvents()
        End While
        ' The path goes into the last control whose exact type is ComboBox; combo boxes of derived
        ' types are skipped.
        ProgramRun.All(Of ComboBox)(Dialog).Last(Function(Box) Box.GetType() Is GetType(ComboBox)).Text = Path
        ' Button texts are compared with mnemonic ampersands removed. A dialog that has a Save
        ' button is confirmed with Save, and any other with Open.
        ProgramRun.Click(Dialog, If(ProgramRun.All(Of Button)(Dialog).Any(Function(b) b.Text.Replace("&", "") = "Save"), "Save", "Open"))
    End Sub

    <Fact>
    Public Sub ArchiveThenOpenInTheArchiveWindow()
        ' The file is deleted first so the line count below sees only what this run archived.
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "trace.garmerex")
        IO.File.Delete(Path)
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ProgramRun.WithDialog(Sub(Dialog) Choose(Dialog, Path), Sub() Plot.mnuArchive.PerformClick())
            Dim Lines() As String = IO.File.ReadAllLines(Path)
            ' A 101-point sweep is expected to archive as 103 lines.
            Assert.Equal(103, Lines.Length)
            Run.Main.btnDrawArchives.PerformClick()
            Dim Archive As frmDrawArch = ProgramRun.Windows(Of frmDrawArch)().Single()
            ProgramRun.WithDialog(Sub(Dialog) Choose(Dialog, Path), Sub() Archive.mnuOpenDataFile.PerformClick())
            Assert.Equal(Plot.Reactance.Count, Archive.Reactance.Count)
            Assert.Equal(Plot.Reactance.YValues(20), Archive.Reactance.YValues(20), 4)
            Assert.Equal(Plot.LogGain.YValues(20), Archive.LogGain.YValues(20), 4)
            Assert.Equal(Plot.lblFc.Text, Archive.lblFc.Text)
            Assert.Equal(Plot.lblZ.Text, Archive.lblZ.Text)
            Assert.Equal(Plot.lblQ.Text, Archive.lblQ.Text)
            Assert.Equal("unit", Archive.TChart1.Header.Text)
            ' The filter must change the plotted value, and unchecking it must bring back the
            ' exact raw value rather than an approximation.
            Dim Raw As Double = Archive.Reactance.YValues(20)
            Archive.chkFilter.Checked = True
            Assert.NotEqual(Raw, Archive.Reactance.YValues(20))
            Archive.chkFilter.Checked = False
            Assert.Equal(Raw, Archive.Reactance.YValues(20))

            ' The archive is overwritten with text that is not an archive, and that file is
            ' imported next.
            IO.File.WriteAllText(Path, "not an archive")
            Dim Message As String = Nothing
            ProgramRun.WithDialog(Sub(Dialog)
                                      ' The message-box watcher is set before the path is chosen,
                                      ' so it is already waiting when the box opens after the file
                                      ' dialog is confirmed.
                                      ProgramRun.WhenDialogOpens(Sub(Box)
                                                                     Message = Box.Text
                                                                     Box.Close()
                                                                 End Sub)
                                      Choose(Dialog, Path)
                                  End Sub, Sub() Archive.mnuImportData.PerformClick())
            ' The refusal box is captioned "Archive", and the failed import leaves the earlier
            ' trace's point count untouched.
            Assert.Equal("Archive", Message)
            Assert.Equal(Plot.Reactance.Count, Archive.Reactance.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ExportsWriteTheChartAndEveryPoint()
        ' A new random folder keeps files from earlier runs from passing the existence checks.
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            For Each Export As MenuItem In {Plot.mnuBMP, Plot.mnuJPEG, Plot.mnuGIF, Plot.mnuTIFF, Plot.mnuWord, Plot.mnuEXCEL, Plot.mnuASCI, Plot.mnuHTML, Plot.mnuXML, Plot.mnuReport}
                ' Each file is named after its menu text with spaces removed. Only the report gets
                ' a .txt extension, which the report check relies on.
                Dim Path As String = IO.Path.Combine(Folder, Export.Text.Replace(" ", "") & If(Export Is Plot.mnuReport, ".txt", ""))
                ProgramRun.WithDialog(Sub(Dialog) Choose(Dialog, Path), Sub() Export.PerformClick())
                Assert.True(IO.File.Exists(Path), Export.Text)
            Next
            ' The JPEG must have the chart's size. The TIFF is recognised by its format GUID,
            ' since none of the files has an extension to go by.
            Using Picture As Image = Image.FromFile(IO.Path.Combine(Folder, "JPEG"))
                Assert.Equal(Plot.TChart1.Size, Picture.Size)
            End Using
            Assert.Equal(Drawing.Imaging.ImageFormat.Tiff.Guid, Image.FromFile(IO.Path.Combine(Folder, "TIFF")).RawFormat.Guid)
            Dim Text() As String = IO.File.ReadAllLines(IO.Path.Combine(Folder, "DelimetedText"))
            Assert.Equal(102, Text.Length)
            Assert.Equal(Plot.Reactance.YValues(7), Double.Parse(Text(8).Split(vbTab)(3), Globalization.CultureInfo.InvariantCulture), 4)
            ' Splitting on "<tr>" yields one piece more than the rows, so subtracting 2 counts the
            ' rows less one, which must be the 101 points.
            Assert.Equal(101, IO.File.ReadAllText(IO.Path.Combine(Folder, "HTMLTable")).Split({"<tr>"}, StringSplitOptions.None).Length - 2)
            Assert.Equal(101, XDocument.Load(IO.Path.Combine(Folder, "XML")).Root.Elements("Point").Count())
            ' The Excel export is expected to have the same 102 lines as the delimited text.
            Assert.Equal(102, IO.File.ReadAllLines(IO.Path.Combine(Folder, "Excel")).Length)
            Dim Report As String = IO.File.ReadAllText(IO.Path.Combine(Folder, "SaveReportasdelimitedtext.txt"))
            ' The report must carry the Q and Z readouts, each after its tab-separated caption.
            Assert.Contains("Q" & vbTab & Plot.lblQ.Text, Report)
            Assert.Contains("Z (ohms)" & vbTab & Plot.lblZ.Text, Report)
        End Using
    End Sub

    <Fact>
    Public Sub PrintPreviewDrawsTheGraphAndTheNumbers()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            Dim Pages As Integer = 0
            ' Counting PrintPage calls shows how many pages the document produced.
            AddHandler Plot.prtDocAll.PrintPage, Sub() Pages += 1
            ' DoEvents lets the preview render, which is what raises PrintPage, before the preview
            ' is closed.
            ProgramRun.WithDialog(Sub(Preview)
                                      Application.DoEvents()
                                      Preview.Close()
                                  End Sub, Sub() Plot.prtPreview.PerformClick())
            Assert.Equal(1, Pages)
            ' The private memoryImage field holds a capture of the whole form, read here by
            ' reflection. The chart's pixel at (100, 100) must appear at the same spot offset by
            ' the chart's position on the form.
            Dim Copy As Bitmap = Plot.GetType().GetField("memoryImage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Plot)
            Assert.Equal(Plot.Size, Copy.Size)
            Assert.Equal(Plot.TChart1.Bitmap().GetPixel(100, 100), Copy.GetPixel(Plot.TChart1.Left + 100, Plot.TChart1.Top + 100))
        End Using
    End Sub

    <Fact>
    Public Sub PrintHandsThePagesToThePrintSystem()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            Dim Pages As Integer = 0
            Dim Boxes As New List(Of String)
            AddHandler Plot.prtDocAll.PrintPage, Sub() Pages += 1
            ' Clicking the print dialog's accept button confirms it, and exactly one page must be
            ' printed.
            ProgramRun.WithDialog(Sub(Dialog) Dialog.AcceptButton.PerformClick(), Sub() Plot.mnuPrintAll.PerformClick())
            Assert.Equal(1, Pages)
            ' Every box that opens is captioned and closed so none blocks the test. None may be
            ' captioned "Print".
            ProgramRun.WithDialog(Sub(Box)
                                      Boxes.Add(Box.Text)
                                      Box.Close()
                                  End Sub, Sub() Plot.mnuPRINT.PerformClick())
            Assert.DoesNotContain("Print", Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub RealTimeDataFollowsTheUnit()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' With filter and real-time on, Fc is changed from the main window's first tab, typed
            ' in kHz.
            Plot.chkFilter.Checked = True
            Plot.chkTimer.Checked = True
            Run.Main.TabControl1.SelectedTab = Run.Main.TabPage1
            Run.Main.txtFc.Text = "146000"
            Run.Main.btnFc.PerformClick()
            Dim Waited As Stopwatch = Stopwatch.StartNew()
            While Plot.Reactance.XValues(50) < 145.5 And Waited.ElapsedMilliseconds < 5000
                Application.DoEvents()
            End While
            Assert.Equal(146, Plot.Reactance.XValues(50), 3)
            Plot.chkTimer.Checked = False
            Dim Smoothed As Single() = Readings(Plot.TChart1, "Impedance")
            Plot.chkFilter.Checked = False 'the new sweep as it was read, and smoothed before
            Assert.Equal(Run.Unit.Impedance(Plot.Reactance.XValues(10) * 1000000.0).Imaginary, Plot.Reactance.YValues(10), 1)
            ' The readings kept with the filter on must equal the smoothing of the raw readings
            ' now shown.
            Assert.Equal(Plot.Smooth(Readings(Plot.TChart1, "Impedance")), Smoothed)
            Run.Unit.Current.Fc = 147000000
            Threading.Thread.Sleep(500)
            Application.DoEvents()
            Assert.Equal(146, Plot.Reactance.XValues(50), 3)
            Assert.Single(ProgramRun.Windows(Of frmDrawS)())
            Run.Unit.Stop() 'a unit that stops answering: one error box, then real-time is off
            Dim Errors As Integer
            Dim Watch As Timer = Nothing
            Dim Answer As Action(Of Form) = Nothing
            ' The handler re-arms the watcher after each box, so a second error box would also be
            ' closed and counted instead of blocking.
            Answer = Sub(Box)
                         Errors += 1
                         Box.Close()
                         Watch = ProgramRun.WhenDialogOpens(Answer)
                     End Sub
            Watch = ProgramRun.WhenDialogOpens(Answer)
            Plot.chkTimer.Checked = True
            Waited.Restart()
            ' The wait lasts up to 3 s for real-time to turn itself off after the failure.
            While Plot.chkTimer.Checked And Waited.ElapsedMilliseconds < 3000
                Application.DoEvents()
            End While
            Watch.Dispose()
            Assert.False(Plot.chkTimer.Checked)
            Assert.Equal(1, Errors)
        End Using
    End Sub

    <Fact>
    Public Sub TheCursorReachesTheLastPoint()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' Maximum - LargeChange + 1 is the highest Value a user can scroll to. Setting Value
            ' raises no Scroll event, so the handler is invoked by reflection with an EndScroll.
            Dim Last As Integer = Plot.scb1.Maximum - Plot.scb1.LargeChange + 1
            Plot.scb1.Value = Last
            Plot.GetType().GetMethod("scb1_Scroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Plot, {Plot.scb1, New ScrollEventArgs(ScrollEventType.EndScroll, Last)})
            ' Index 100 is the last of the 101 points. lblFc is in kHz, so it must equal that
            ' point's MHz times 1000, to a whole number.
            Assert.Equal(Format(Plot.SWR.XValues(100), "0.000") & " MHz", Plot.lblFreqCur.Text)
            Assert.Equal(Plot.SWR.XValues(100) * 1000, CDbl(Plot.lblFc.Text), 0)

            Assert.Equal(Format(Plot.Reactance.YValues(100), "0.000"), Plot.lblX.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPutsTheChartOnTheClipboardAndExitCloses()
        Using Run As New ProgramRun()
            Dim Plot As frmDrawS = Run.ShowNewPlot()
            ' Copy must leave an image on the clipboard, and Exit must close the plot window.
            Plot.mnuCopy.PerformClick()
            Assert.True(Clipboard.ContainsImage())
            Plot.mnuEXIT.PerformClick()
            Assert.Empty(ProgramRun.Windows(Of frmDrawS)())
        End Using
    End Sub

End Class
