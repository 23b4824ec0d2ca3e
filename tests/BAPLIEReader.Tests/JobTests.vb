Imports System.IO

''' <summary>
''' One test a job on an opened file, driven through Form1 as a user would.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Shortens Program.Forms.Form1, the same window that the Open helper shows and fills.
    ''' </summary>
    Private ReadOnly Property Main As Form1
        Get
            Return Program.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Opening FILE enables its items when the grid has rows.
    ''' </summary>
    Private Sub FromFileMenu(item As ToolStripMenuItem)
        Main.mnuFile.ShowDropDown()
        item.PerformClick()
        ' Closes the drop-down again, leaving the menu as a user would after a click.
        Main.mnuFile.HideDropDown()
    End Sub

    <Test>
    Public Sub Open_FillsTheGridAndTheStatusBar_AndAFileWithoutUnitsKeepsIt()
        Open(Data("v22.edi"))

        Assert.That(Main.Text, [Is].EqualTo("v22.edi"))
        Assert.That(Main.DGV1.RowCount, [Is].EqualTo(4))
        ' The total weight is Weight(kg) summed and divided by 1000: 66 mt for the four units. The
        ' TOTAL line of the statistics gives the same number.
        Assert.That({Main.sCOUNT.Text, Main.sTTLWeight.Text}, [Is].EqualTo({"4 units", "Total weight: 66 mt"}))
        Assert.That({Main.mnuListDG.Text, Main.mnuListReefer.Text, Main.mnuListOOG.Text}, [Is].EqualTo({"IMDG (1)", "REEFERS (2)", "OOG (1)"}))
        ' Only row 0, which the DG filter below shows to be the one IMDG unit, gets a back colour
        ' whose green part is 192.
        Assert.That(Main.DGV1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.BackColor.G),
                    [Is].EqualTo({192, 255, 255, 255}))

        ' This plan yields a table without rows. Form1 reports it and keeps the previous grid, so
        ' the count stays at 4.
        Assert.That(Open(Data("nounits.edi")), [Is].EqualTo({"File does not contains a cargo data/info"}))
        Assert.That(Main.DGV1.RowCount, [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub Info_ShowsTheHeaderAndItsSource()
        Open(Data("v22.edi"))
        Main.mnuINFO.PerformClick()

        Assert.That(Main.HeaderPanel.Visible)
        ' These come from the header segments kept before the first LOC+147: the UNB sender and
        ' recipient, the UNH reference, DTM 137, and the name and code in TDT element 8.
        Assert.That({Main.TextBox1.Text, Main.TextBox2.Text, Main.MessageID.Text, Main.TextBox14.Text, Main.TextBox4.Text, Main.TextBox5.Text},
                    [Is].EqualTo({"SENDERID", "RECIPID", "MSG01", "202601011200", "MSC TEST", "9HAB3"}))
        ' Button1's message box holds the header as Baplie2Table stored it in gbHeaderData.Tag.
        ' Answer records that text and closes the box.
        Dim source = Answer(Sub() Main.Button1.PerformClick())
        Assert.That(source.Single, [Does].StartWith("UNB+UNOA:2+SENDERID+RECIPID+260101:1200+REF1'" & vbCrLf & "UNH+MSG01+"))
        ' The closing apostrophe is present because Join adds the apostrophe only between segments
        ' and the last one is appended separately.
        Assert.That(source.Single, [Does].EndWith(vbCrLf & "NAD+CA+MSC:172:20'"))
    End Sub

    <Test>
    Public Sub SelectingARow_FillsTheDetails_HideInfoStopsIt()
        Open(Data("v22.edi"))
        ' DGV1(1, 1) is column 1 of row 1, a reefer with set point -18 and no VGM, which is shown
        ' in red.
        Main.DGV1.CurrentCell = Main.DGV1(1, 1)
        Assert.That({Main.Ltemp.Text, Main.Lvgm.Text}, [Is].EqualTo({"SP: -18", "VGM: None"}))
        Assert.That(Main.Lvgm.ForeColor, [Is].EqualTo(Color.Red))
        Main.DGV1.CurrentCell = Main.DGV1(1, 0)

        Assert.That({Main.Lpos.Text, Main.Lnum.Text, Main.Lpod.Text, Main.Ltype.Text, Main.Lvgm.Text, Main.Ltemp.Text},
                    [Is].EqualTo({"Position: 0120382", "ID: MSCU1234565", "POD: DEHAM", "ISO Type: 45G1 (40DV) HC", "VGM: 24500", "SP: - - -"}))
        ' Each DGS fills one slot in DG-Class, UNNo, FP and IMDG(kg). The details list turns the
        ' slots into one item per DGS, here two.
        Assert.That(Main.LV_DG.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("/", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))),
                    [Is].EqualTo({"3/1263//PAINT", "8/1760//CORROSIVE LIQUID"}))
        Assert.That(Main.pbCONTAINER.Image, [Is].Not.Null)
        ' Shows OriginalBAPLIEData: each segment of the unit keeps its apostrophe and sits on its
        ' own line, starting with the LOC+147.
        Assert.That(Main.TEDISource.Text, [Does].StartWith("LOC+147+0120382::5'" & vbCrLf & "MEA+WT++KGM:24000'"))
        Assert.That(Answer(Sub() Main.btnShowContainerInfo.PerformClick()).Single, [Does].StartWith("45G1 (40DV) General purpose"))

        ' While the info is hidden, selecting row 2 leaves the labels showing row 0's position.
        Main.lblShowHideInfo.PerformClick()
        Main.DGV1.CurrentCell = Main.DGV1(1, 2)
        Assert.That(Main.Lpos.Text, [Is].EqualTo("Position: 0120382"))
        Main.lblShowHideInfo.PerformClick()
        ' Showing the info again refills the labels from the current row 2, an OOG unit with front
        ' and height overdimensions.
        Assert.That({Main.Lpos.Text, Main.OFFF.Text, Main.OHHH.Text, Main.lblShowHideInfo.Text},
                    [Is].EqualTo({"Position: 0160184", "OF: 20", "OH: 35", "Hide Info"}))
    End Sub

    <Test>
    Public Sub Filters_ShowOnlyTheirUnits_AndClickedAgainShowAll()
        Open(Data("v22.edi"))
        ' Collects the indexes of visible rows, since a filter hides rows instead of removing
        ' them.
        Dim shown = Function() Main.DGV1.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) r.Index).ToArray

        Main.mnuListReefer.PerformClick()
        Assert.That(shown(), [Is].EqualTo({1, 3}))
        ' Choosing another filter replaces the current one, and clicking the active filter again
        ' shows every row.
        Main.mnuListOOG.PerformClick()
        Assert.That(shown(), [Is].EqualTo({2}))
        Main.mnuListOOG.PerformClick()
        Assert.That(shown(), [Is].EqualTo({0, 1, 2, 3}))
        Main.mnuListDG.PerformClick()
        Assert.That(shown(), [Is].EqualTo({0}))
        ' A right mouse-up on REEFERS, raised through the protected OnMouseUp, also clears the DG
        ' filter.
        GetType(ToolStripItem).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Main.mnuListReefer, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Assert.That(shown(), [Is].EqualTo({0, 1, 2, 3}))

        Open(Data("v15.edi"))
        ' With no OOG units in the plan, the filter reports this instead of hiding every row.
        Assert.That(Answer(Sub() Main.mnuListOOG.PerformClick()), [Is].EqualTo({"This file does not contains OOG containers"}))
    End Sub

    <Test>
    Public Sub Search_SelectsMatchingUnits()
        Open(Data("v22.edi"))
        ' Selecting rows 1 and 3 takes both searches, one by position and one by number typed in
        ' lower case. The empty answer then leaves that selection as it was.
        Answer(Sub() Main.byPosition.PerformClick(), Typed("0140"))
        Answer(Sub() Main.byNumber.PerformClick(), Typed("mscu2222"))
        Answer(Sub() Main.byNumber.PerformClick(), Typed(""))

        Assert.That(Main.DGV1.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i), [Is].EqualTo({1, 3}))

        ' Matches that a filter hides are not scrolled to.
        Main.mnuListReefer.PerformClick()
        ' FirstDisplayedScrollingRowIndex is the top row in view. With the reefer filter on, a
        ' match that the filter hides must not become that row.
        Dim scrolledToAShownRow = Function() Main.DGV1.Rows(Main.DGV1.FirstDisplayedScrollingRowIndex).Visible
        Answer(Sub() Main.byPosition.PerformClick(), Typed("0160"))
        Assert.That(scrolledToAShownRow())
        Answer(Sub() Main.byNumber.PerformClick(), Typed("mscu1"))
        Assert.That(scrolledToAShownRow())
    End Sub

    <Test>
    Public Sub ChangePOD_RewritesTheGridTheRawDataAndTheFile()
        ' A fresh copy is used because saving rewrites the file.
        Dim file = Data("v22.edi", copy:=True)
        Open(file)
        Answer(Sub() Main.ChangePOLPODToolStripMenuItem.PerformClick(),
               Function(dialog)
                   Dim change = DirectCast(dialog, ChangePOLPOD)
                   If Not change.rbPOD.Checked Then
                       change.rbPOD.Checked = True
                       change.cbPOD.SelectedItem = "BEANR"
                       change.tbNewPOD.Text = "BEZEE"
                       change.cbSavetoFile.Checked = True
                   End If
                   ' SAVE is enabled by the form's timer.
                   change.btnSAVE.PerformClick()
                   Return change.IsDisposed
               End Function)

        Assert.That(Main.DGV1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("POD").Value), [Is].EqualTo({"DEHAM", "BEZEE", "DEHAM", "BEZEE"}))
        ' v22 is SMDG 2.2, so its POD segment is LOC+11, the qualifier Baplie2Table reads for
        ' version 2 and up.
        Assert.That(Main.DGV1("OriginalBAPLIEData", 1).Value, [Does].Contain("LOC+11+BEZEE'"))
        Assert.That(IO.File.ReadAllText(file), [Does].Contain("LOC+11+BEZEE'").And.Not.Contain("BEANR"))
    End Sub

    <Test>
    Public Sub SeparateFileByLines_RewritesTheFileOneSegmentPerLine()
        Dim file = Data("v22.edi", copy:=True)
        Open(file)
        Assert.That(Answer(Sub() FromFileMenu(Main.mnuSeparateLines)), [Is].EqualTo({"Done"}))

        Dim lines = IO.File.ReadAllLines(file)
        ' Each segment keeps its apostrophe on its own line, in file order.
        Assert.That(lines.Take(3), [Is].EqualTo({"UNB+UNOA:2+SENDERID+RECIPID+260101:1200+REF1'", "UNH+MSG01+BAPLIE:D:95B:UN:SMDG22'", "BGM++MSG01+9'"}))
        ' A blank line separates the header from the first unit.
        Assert.That(lines.SkipWhile(Function(l) l <> "NAD+CA+MSC:172:20'").Take(3), [Is].EqualTo({"NAD+CA+MSC:172:20'", "", "LOC+147+0120382::5'"}))

        Dim notSmdg = Data("v22.edi", copy:=True)
        ' Stripping the SMDG code from the UNH still lets Open read the file as version 0, but the
        ' separating job refuses it.
        IO.File.WriteAllText(notSmdg, IO.File.ReadAllText(notSmdg).Replace(":SMDG22'", "'"))
        Open(notSmdg)
        Assert.That(Answer(Sub() FromFileMenu(Main.mnuSeparateLines)), [Is].EqualTo({"Wrong file format."}))
    End Sub

    <Test>
    Public Sub ViewFileAsText_WritesItOneSegmentPerLineToATemporaryFile()
        Open(Data("v22.edi"))
        ' Lists the temp files before the job, so the one it writes is found by difference. Single
        ' fails if no file or several files appear.
        Dim before = Directory.GetFiles(Path.GetTempPath)
        FromFileMenu(Main.mnuOpenAsText)

        Dim written = Directory.GetFiles(Path.GetTempPath).Except(before).Single
        Assert.That(IO.File.ReadAllLines(written).Take(2), [Is].EqualTo({"UNB+UNOA:2+SENDERID+RECIPID+260101:1200+REF1'", "UNH+MSG01+BAPLIE:D:95B:UN:SMDG22'"}))
    End Sub

    <Test>
    Public Sub ExportData_WritesTheHeaderTheChosenUnitsUntAndUnz()
        Open(Data("v22.edi"))
        Dim target = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".edi")
        Dim messages = Answer(Sub() FromFileMenu(Main.mnuExportDataBy),
                              Function(dialog)
                                  Dim export = DirectCast(dialog, frmEXPORT)
                                  export.rbPOD.Checked = True
                                  export.cbPOD.SelectedItem = "BEANR"
                                  export.cboxPOD_DG_RF_OOG.Checked = True
                                  export.btnEXPORT.PerformClick()
                                  Return export.IsDisposed
                              End Function,
                              FileName(target))

        ' The two exported units are the BEANR rows, 1 and 3.
        Assert.That(messages, [Is].EqualTo({"Total units exported: 2"}))
        Dim lines = IO.File.ReadAllLines(target)
        Assert.That(lines(0), [Is].EqualTo("UNB+UNOA:2+SENDERID+RECIPID+260101:1200+REF1'"))
        Assert.That(lines.Where(Function(l) l.StartsWith("LOC+147")), [Is].EqualTo({"LOC+147+0140282::5'", "LOC+147+0180482::5'"}))
        ' UNT counts the segments from UNH through UNT. With one segment per line, that is every
        ' line except UNB and UNZ, so the length minus 2.
        Assert.That(lines.Skip(lines.Length - 2), [Is].EqualTo({"UNT+" & (lines.Length - 2) & "+MSG01'", "UNZ+1+MSG01'"}))
    End Sub

    <Test>
    Public Sub SaveTableAs_WritesEveryRowTabSeparatedOrWithTheListSeparator()
        Dim separator = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        Dim file = Data("v22.edi", copy:=True)
        ' Putting the culture's list separator inside the first FTX text tests how the .csv output
        ' quotes a cell.
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("+PAINT'", "+PAINT" & separator & " RED'"))
        Open(file)
        Dim text = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".txt")
        Dim csv = Path.ChangeExtension(text, ".csv")
        ' The extension chooses the format: .txt is tab-separated and .csv uses the list
        ' separator.
        Answer(Sub() FromFileMenu(Main.mnuSaveAs), FileName(text))
        Answer(Sub() FromFileMenu(Main.mnuSaveAs), FileName(csv))

        Dim lines = IO.File.ReadAllLines(text)
        ' The header line plus the four units.
        Assert.That(lines.Length, [Is].EqualTo(5))
        Assert.That(lines(0), [Does].StartWith("Position" & vbTab & "Number" & vbTab).And.Not.Contain("OriginalBAPLIEData"))
        Assert.That(lines(1), [Does].StartWith("0120382" & vbTab & "MSCU1234565" & vbTab))
        ' A description holding the separator is quoted, so the columns stay in place.
        Assert.That(IO.File.ReadAllLines(csv)(1), [Does].StartWith("0120382" & separator & "MSCU1234565" & separator).
                    And.Contain(separator & """PAINT" & separator & " RED|CORROSIVE LIQUID""" & separator))
    End Sub

    <Test>
    Public Sub RightClickOnAColumnHeader_ShowsEveryColumnThenHidesTheExtraOnes()
        Open(Data("v22.edi"))
        ' Raises the protected header click for column 0 at row -1, the header row, with the right
        ' button.
        Dim rightClick = Sub() GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                   Invoke(Main.DGV1, {New DataGridViewCellMouseEventArgs(0, -1, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
        rightClick()
        ' The first right click shows extra columns such as VGM but keeps OriginalBAPLIEData
        ' hidden.
        Assert.That({Main.DGV1.Columns("VGM").Visible, Main.DGV1.Columns("OriginalBAPLIEData").Visible}, [Is].EqualTo({True, False}))
        rightClick()
        ' A second right click hides the extra columns again.
        Assert.That(Main.DGV1.Columns("VGM").Visible, [Is].False)
    End Sub

End Class
