' Loads a BAPLIE cargo file into the DGV1 grid through Baplie2Table, then lets the user browse,
' search, filter, colour and export the container rows. ShowData is the one entry for opening a
' file. It is reached from the Open menu, the start-up link label, drag and drop and the first
' command-line argument. It binds the table, sizes and hides columns, colours rows and reveals the
' menus that Form1_Load hid. Shared state lives in a few places: DGV1.Tag names the active filter,
' mnuOpenFile.Tag holds the loaded path, isAllColumnsVisible tracks the column toggle, and the
' lblShowHideInfo text records whether the info panel should show. Entering a cell fills the side
' panel from that row's columns, so the panel depends on the column names the table provides.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Start-up link shown before any file is loaded; ShowData disposes it once a file with rows is
    ''' bound.
    ''' </summary>
    Private LinkLabel_OpenFile As LinkLabel

    ''' <summary>
    ''' Path of the last file whose table had rows; it is set only in ShowData.
    ''' </summary>
    Public CurrentFilePath As String
    ''' <summary>
    ''' True while every column except OriginalBAPLIEData is shown; HideSomeColumns resets it, and a
    ''' right click on a column header flips it.
    ''' </summary>
    Private isAllColumnsVisible As Boolean

    ''' <summary>
    ''' Turns on the protected DoubleBuffered property of every descendant control through
    ''' reflection, recursing depth first; the control passed in is not itself changed. On Error
    ''' Resume Next lets a control that rejects the call be skipped without stopping the walk.
    ''' </summary>
    Sub SetDoubleBuffering(ByVal Ctrl As Control)
        ''==== DGV1 performance improving
        On Error Resume Next
        For I As Integer = 0 To Ctrl.Controls.Count - 1
            GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.SetProperty, Nothing, Ctrl.Controls.Item(I), {True})
            SetDoubleBuffering(Ctrl.Controls(I))
        Next
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the cargo menus and panels until ShowData loads a file with rows. The start-up link is
    ''' created before any command-line file is opened, because ShowData disposes it on success.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mnuINFO.Visible = False
        mnuTools.Visible = False
        mnuListDG.Visible = False
        mnuListReefer.Visible = False
        mnuListOOG.Visible = False
        mnuStatistics.Visible = False
        HeaderPanel.Visible = False
        ContainerInfoPanel.Visible = False
        lblShowHideInfo.Visible = False
        Icon = My.Resources.File_Icon
        Text = System.Windows.Forms.Application.ProductName
        AuthorLabel.Text = My.Application.Info.Copyright
        SetDoubleBuffering(Me)
        CreateStartUpPanel_With_Logo()

        ' Only the first argument is opened; any further arguments are ignored.
        If My.Application.CommandLineArgs.Count <> 0 Then
            OpeningOnStartup = True
            ShowData(My.Application.CommandLineArgs(0).Trim)
        End If
    End Sub

    ''' <summary>
    ''' Builds the centred OPEN link shown over the empty form. Clicking it runs the Open menu, and
    ''' it shares the grid's drag handlers, so a file dropped on it is opened too.
    ''' </summary>
    Sub CreateStartUpPanel_With_Logo()
        LinkLabel_OpenFile = New LinkLabel
        With LinkLabel_OpenFile
            .Name = "LinkLabel_OpenFile"
            .Text = "OPEN"
            .TextAlign = ContentAlignment.TopCenter
            .Font = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point, CType(204, Byte))
            .Anchor = AnchorStyles.None
            .Size = New Size(383, 357)
            ' Centred on the form's size at creation; with Anchor set to None it stays centred as
            ' the form resizes.
            .Location = New Point(CInt(Width / 2 - .Size.Width / 2), CInt(Height / 2 - .Size.Height / 2))
            .BackColor = Color.Transparent
            .ActiveLinkColor = Color.FromArgb(255, 192, 192)
            .Image = My.Resources.Wheel_Mark2
            .ImageAlign = ContentAlignment.BottomCenter
            .LinkBehavior = LinkBehavior.HoverUnderline
            .LinkColor = Color.FromArgb(192, 192, 255)
            .VisitedLinkColor = Color.FromArgb(192, 192, 255)
            .TabIndex = 4
            .TabStop = False
            AddHandler .LinkClicked, AddressOf mnuOpenFile.PerformClick
            AddHandler .DragDrop, AddressOf DGV1_DragDrop
            AddHandler .DragEnter, AddressOf DGV1_DragEnter
        End With
        Controls.Add(LinkLabel_OpenFile)
        LinkLabel_OpenFile.BringToFront()
    End Sub

    ''' <summary>
    ''' Asks for a file, hides the header panel and blanks the header text boxes left from the
    ''' previous file, then loads the new file through ShowData.
    ''' </summary>
    Private Sub OpenBAPLIE_Click(sender As Object, e As EventArgs) Handles mnuOpenFile.Click

        If OFD.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        mnuINFO.Visible = False
        HeaderPanel.Visible = False
        mnuINFO.Checked = HeaderPanel.Visible

        'clear previous info from header list
        For Each i In HeaderPanel.Controls.OfType(Of GroupBox)
            For Each tb In i.Controls.OfType(Of TextBox)
                tb.Text = ""
            Next
        Next

        OpeningOnStartup = False
        ShowData(OFD.FileName)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Loads a file into the grid. A Nothing table does nothing. An empty table keeps whatever rows
    ''' are already shown, adjusts only the info controls, then warns. A table with rows is bound
    ''' first, then sized, totalled, captioned, column-trimmed and coloured, because each of those
    ''' steps needs the columns the binding creates.
    ''' </summary>
    Sub ShowData(filename As String)
        Using dt = Baplie2Table(filename)
            If dt IsNot Nothing Then
                If dt.Rows.Count <> 0 Then
                    CurrentFilePath = filename
                    DGV1.DataSource = dt
                    ' The new rows are all shown, so no filter stays marked active.
                    DGV1.Tag = ""
                    mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                    mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                    mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
                    DGV1.ClearSelection()
                    ClearContainerInfoPanel()
                    ResizeColumnsInDGV1()

                    sCOUNT.Text = DGV1.RowCount & " units"

                    sTTLWeight.Tag = 0
                    ' Rows with a null weight add 0. For example, weights 20000 and 14567 give a
                    ' Tag of 34567, which the "0.#" format shows as "Total weight: 34.6 mt".
                    For Each r As DataGridViewRow In DGV1.Rows
                        sTTLWeight.Tag += If(Not IsDBNull(r.Cells("Weight(kg)").Value), r.Cells("Weight(kg)").Value.ToString, 0)
                        r.Cells("Description").Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Next
                    sTTLWeight.Text = "Total weight: " & Format(sTTLWeight.Tag / 1000, "0.#") & " mt"

                    ' Later menu actions read the loaded path from this Tag.
                    mnuOpenFile.Tag = filename
                    Text = Path.GetFileName(filename)
                    mnuListReefer.Visible = True
                    mnuListDG.Visible = True
                    mnuListOOG.Visible = True
                    mnuTools.Visible = True
                    mnuINFO.Visible = True
                    HeaderPanel.Visible = False
                    mnuINFO.Checked = HeaderPanel.Visible

                    mnuStatistics.Visible = True
                    mnuStatistics.Enabled = True

                    HideSomeColumns()
                    ReColorTableRows_And_Add_SpecCount()
                    ' The start-up link is needed only until the first file with rows is loaded.
                    LinkLabel_OpenFile.Dispose()
                    lblShowHideInfo.Visible = True

                    ' The label's text records the user's last show or hide choice, so the panel
                    ' keeps that choice across files.
                    If lblShowHideInfo.Text = "Hide Info" Then
                        ContainerInfoPanel.Visible = True
                    Else
                        ContainerInfoPanel.Visible = False
                    End If

                Else

                    ' Here the grid still holds the previous file's rows, if any, so the info
                    ' controls stay usable only when there are some.
                    mnuINFO.Visible = DGV1.Rows.Count <> 0
                    HeaderPanel.Visible = False
                    mnuINFO.Checked = HeaderPanel.Visible
                    lblShowHideInfo.Visible = DGV1.Rows.Count <> 0

                    If lblShowHideInfo.Text = "Hide Info" Then
                        If DGV1.Rows.Count <> 0 Then
                            ContainerInfoPanel.Visible = True
                        Else
                            lblShowHideInfo.Text = "Show Info"
                            ContainerInfoPanel.Visible = False
                        End If
                    Else
                        ContainerInfoPanel.Visible = False
                    End If

                    MsgBox("File does not contains a cargo data/info")

                End If
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Sets fixed widths; each named column must exist in the bound table, or the indexer throws.
    ''' </summary>
    Sub ResizeColumnsInDGV1()
        With DGV1
            .Columns("Position").Width = 65
            .Columns("Number").Width = 85
            .Columns("POL").Width = 55
            .Columns("POD").Width = 55
            .Columns("Operator").Width = 70
            .Columns("ISO").Width = 50
            .Columns("SP").Width = 50
            .Columns("Weight(kg)").Width = 85
            .Columns("DG-Class").Width = 62
            .Columns("UNNo").Width = 62
            .Columns("Description").Width = 300
            .Columns("Description").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
    End Sub

    ''' <summary>
    ''' Hides the columns listed below, most of which the info panel shows instead, and records that
    ''' not all columns are visible; any missing name throws.
    ''' </summary>
    Sub HideSomeColumns()
        isAllColumnsVisible = False
        With DGV1
            .Columns("VGM").Visible = False
            .Columns("IMDG(kg)").Visible = False
            .Columns("IsIMDG").Visible = False
            .Columns("IsREEFER").Visible = False
            .Columns("IsOOG").Visible = False
            .Columns("FP").Visible = False
            .Columns("OriginalBAPLIEData").Visible = False
            .Columns("OF").Visible = False
            .Columns("OA").Visible = False
            .Columns("OR").Visible = False
            .Columns("OL").Visible = False
            .Columns("OH").Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Resets each info label to its caption alone, because FillContainerInfoPanel appends values
    ''' to these captions.
    ''' </summary>
    Sub ClearContainerInfoPanel()

        Lpos.Text = "Position: "
        Lnum.Text = "ID: "
        Lpol.Text = "POL: "
        Lpod.Text = "POD: "
        Loperator.Text = "OPERATOR: "
        OHHH.Text = "OH: "
        OLLL.Text = "OL: "
        ORRR.Text = "OR: "
        OFFF.Text = "OF: "
        OAAA.Text = "OA: "
        Ltype.Text = "ISO Type: "
        Lweight.Text = "Weight: "
        Ltemp.Text = "SP: "
        Lvgm.Text = "VGM: "
        Tdescription.Text = ""
        TEDISource.Text = ""
        LV_DG.Items.Clear()
        pbCONTAINER.Image = Nothing

    End Sub

    ''' <summary>
    ''' Colours each row by its flags and writes the counts into the filter menu captions. The
    ''' checks run OOG, then reefer, then IMDG, so a later match overwrites the background. An IMDG
    ''' reefer therefore shows the IMDG colour, with its SP cell given the reefer colour so both
    ''' remain visible. The counts are independent, so one container can add to several of them.
    ''' </summary>
    Sub ReColorTableRows_And_Add_SpecCount()
        Dim countREEFERS As Integer
        Dim countIMDG As Integer
        Dim countOOG As Integer

        For Each Row As DataGridViewRow In DGV1.Rows
            ' Null flags are skipped, so the Boolean comparison never sees DBNull.
            If Not IsDBNull(Row.Cells("IsOOG").Value) Then
                If Row.Cells("IsOOG").Value = True Then
                    countOOG += 1
                    Row.DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 128)
                End If
            End If
            If Not IsDBNull(Row.Cells("IsREEFER").Value) Then
                If Row.Cells("IsREEFER").Value = True Then
                    countREEFERS += 1
                    Row.DefaultCellStyle.BackColor = Color.FromArgb(192, 255, 255)
                End If
            End If

            If Not IsDBNull(Row.Cells("IsIMDG").Value) Then
                If Row.Cells("IsIMDG").Value = True Then
                    countIMDG += 1
                    Row.DefaultCellStyle.BackColor = Color.FromArgb(255, 192, 192)
                    If Not IsDBNull(Row.Cells("IsREEFER").Value) Then
                        If Row.Cells("IsREEFER").Value = True Then
                            Row.Cells("SP").Style.BackColor = Color.FromArgb(192, 255, 255)
                        End If
                    End If
                End If
            End If
        Next

        ' For example, 12 reefer rows give the caption "REEFERS (12)".
        mnuListReefer.Text = $"REEFERS ({countREEFERS})"
        mnuListDG.Text = $"IMDG ({countIMDG})"
        mnuListOOG.Text = $"OOG ({countOOG})"
    End Sub

    Private Sub LinkLabel_OpenFile_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        mnuOpenFile.PerformClick()
    End Sub

    ''' <summary>
    ''' Rewrites the loaded file in place with one EDI segment per line, but only after checking the
    ''' header.
    ''' </summary>
    Private Sub mnuSeparateLines_Click(sender As Object, e As EventArgs) Handles mnuSeparateLines.Click
        ' Before any file loads, the Tag is Nothing, which Visual Basic string comparison treats
        ' as equal to "", so the handler exits.
        If mnuOpenFile.Tag = "" Then Exit Sub
        ' All line breaks are removed first, so running this on an already split file gives the
        ' same layout. Each LOC+147 segment gets an extra break here, so after the join it is
        ' preceded by a blank line: "...'" then CRLF, CRLF, "LOC+147...".
        Dim fileText = File.ReadAllText(mnuOpenFile.Tag, System.Text.Encoding.Default).Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Replace("'LOC+147", "'" & vbCrLf & "LOC+147")
        Dim splited() = fileText.Split("'")

        ' The file is rewritten only when the last six characters of the second
        ' apostrophe-delimited segment contain "SMDG".
        If Strings.Right(splited(1), 6).Contains("SMDG") Then
            Try
                ' Joining with the apostrophe plus CRLF puts the segment terminator back at the
                ' end of each segment.
                File.WriteAllText(mnuOpenFile.Tag, Join(splited, "'" & vbCrLf), System.Text.Encoding.Default)

                MsgBox("Done", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox("Can't save file." & vbCrLf & "Probably, you are required admin right to perform saving to this location.", MsgBoxStyle.Exclamation)
            End Try
        Else
            MsgBox("Wrong file format.")
            splited = Nothing
        End If
        GC.Collect()
    End Sub

    Private Sub AuthorLabel_Click(sender As Object, e As EventArgs) Handles AuthorLabel.Click
        ' Opens the system's mail handler with a mailto link.
        Process.Start("mailto:author@mail.example")
    End Sub

    ''' <summary>
    ''' File actions that need loaded rows are enabled only while the grid has rows; this is checked
    ''' each time the menu opens.
    ''' </summary>
    Private Sub mnuFile_DropDownOpening(sender As Object, e As EventArgs) Handles mnuFile.DropDownOpening
        If DGV1.RowCount <> 0 Then
            mnuSaveAs.Enabled = True
            mnuOpenAsText.Enabled = True
            mnuSeparateLines.Enabled = True
            mnuExportDataBy.Enabled = True
        Else
            mnuSaveAs.Enabled = False
            mnuExportDataBy.Enabled = False
            mnuOpenAsText.Enabled = False
            mnuSeparateLines.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Builds the same one-segment-per-line layout as mnuSeparateLines_Click, writes it to a new
    ''' temp file and opens that file in Notepad. The source file is left untouched, and any failure
    ''' is swallowed.
    ''' </summary>
    Private Sub mnuOpenAsText_Click(sender As Object, e As EventArgs) Handles mnuOpenAsText.Click
        If mnuOpenFile.Tag = "" Then Exit Sub
        Dim fileText = File.ReadAllText(mnuOpenFile.Tag, System.Text.Encoding.Default).Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Replace("'LOC+147", "'" & vbCrLf & "LOC+147")
        Dim splited() = fileText.Split("'")
        Try
            Dim f = IO.Path.GetTempFileName
            File.WriteAllText(f, Join(splited, "'" & vbCrLf), System.Text.Encoding.Default)
            Process.Start("Notepad", f)
        Catch
        End Try
        splited = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Exports the grid to the chosen file. The separator is a tab by default, or the culture's
    ''' list separator for .csv. Every line, the header included, ends with a trailing separator,
    ''' and the OriginalBAPLIEData column is left out.
    ''' </summary>
    Private Sub SaveAsMenu_Click(sender As Object, e As EventArgs) Handles mnuSaveAs.Click

        If SFD.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim csv As New List(Of String)
        Dim listSeparator As String = vbTab

        If Path.GetExtension(SFD.FileName) = ".txt" Then
            listSeparator = vbTab
        End If

        If Path.GetExtension(SFD.FileName) = ".csv" Then
            ' CSV uses the list separator of the user's regional settings, as Excel does, so the
            ' columns split, for example ";" where the decimal mark is a comma.
            listSeparator = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        End If

        ' The first list entry becomes the header line.
        csv.Add("")
        For Each Column As DataGridViewColumn In DGV1.Columns
            If (Column.HeaderText = "OriginalBAPLIEData") Then Continue For
            csv(csv.Count - 1) &= Column.HeaderText & listSeparator
        Next

        For Each Row As DataGridViewRow In DGV1.Rows
            csv.Add("")
            ' A description holding the separator or a quote is quoted, its quotes doubled, so the
            ' columns stay in place.
            Dim description = Row.Cells("Description").Value.ToString.Replace(vbCrLf, "|")
            If description.Contains(listSeparator) OrElse description.Contains("""") Then description = """" & description.Replace("""", """""") & """"
            For Each Column As DataGridViewColumn In DGV1.Columns
                If (Column.HeaderText = "OriginalBAPLIEData") Then Continue For

                ' Cells other than Description are written as their raw value, without quoting.
                csv(csv.Count - 1) &= If(Column.HeaderText = "Description", description & listSeparator, Row.Cells(Column.HeaderText).Value & listSeparator)
            Next
        Next
        Try
            Try
                ' Uses the same Encoding.Default that this form uses to read the EDI file.
                IO.File.WriteAllLines(SFD.FileName, csv.ToArray, System.Text.Encoding.Default)
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the header panel, and marks the menu checked and underlined while the panel is
    ''' shown.
    ''' </summary>
    Private Sub mnuINFO_Click(sender As Object, e As EventArgs) Handles mnuINFO.Click
        HeaderPanel.Visible = Not HeaderPanel.Visible
        mnuINFO.Checked = HeaderPanel.Visible

        If mnuINFO.Checked Then
            mnuINFO.Font = New Font(mnuINFO.Font, FontStyle.Underline)
        Else
            mnuINFO.Font = New Font(mnuINFO.Font, FontStyle.Regular)
        End If

    End Sub

    Private Sub byPosition_Click(sender As Object, e As EventArgs) Handles byPosition.Click
        Dim CellPosition As String = InputBox("Enter container cell to find in the list:", "Search by Cell Position", "")

        If CellPosition = "" Then Exit Sub

        For Each Row As DataGridViewRow In DGV1.Rows
            If Not IsDBNull(Row.Cells("Position").Value) Then
                ' Position match is case-sensitive. Every match is added to the selection without
                ' clearing earlier ones, and the view ends scrolled to the last match that a filter
                ' does not hide.
                If Row.Cells("Position").Value.ToString.Contains(CellPosition) Then
                    Row.Selected = True
                    If Row.Visible Then DGV1.FirstDisplayedScrollingRowIndex = Row.Index
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unlike the position search, the number match ignores case through ToUpper; for example,
    ''' "abcu" finds "ABCU1234567". Selection accumulates, and the view scrolls to the last visible
    ''' match.
    ''' </summary>
    Private Sub byNumber_Click(sender As Object, e As EventArgs) Handles byNumber.Click
        Dim ContainerNumber As String = InputBox("Enter container number to find in the list:", "Search by Number", "")

        If ContainerNumber = "" Then Exit Sub

        For Each Row As DataGridViewRow In DGV1.Rows
            If Not IsDBNull(Row.Cells("Number").Value) Then
                If Row.Cells("Number").Value.ToString.ToUpper.Contains(ContainerNumber.ToUpper) Then
                    Row.Selected = True
                    If Row.Visible Then DGV1.FirstDisplayedScrollingRowIndex = Row.Index
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens only the first of the dropped files.
    ''' </summary>
    Private Sub DGV1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles DGV1.DragDrop, MenuStrip1.DragDrop, Me.DragDrop
        Dim myFiles() As String
        ' Assign the files to an array.
        myFiles = e.Data.GetData(DataFormats.FileDrop)
        OpeningOnStartup = False
        ShowData(myFiles(0))
    End Sub

    ''' <summary>
    ''' Only a file drop shows the copy cursor; anything else is refused, so DragDrop receives file
    ''' lists only.
    ''' </summary>
    Private Sub DGV1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles DGV1.DragEnter, MenuStrip1.DragEnter, Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub mnuButtonStatistics_Click(ByVal sender As Object, e As EventArgs) Handles mnuStatistics.Click
        frmStatistic.Show(Me)
    End Sub

    ''' <summary>
    ''' Places the About form over the centre of this window; integer division keeps the coordinates
    ''' whole.
    ''' </summary>
    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        frmAbout.Left = Me.Left + ((Me.Width \ 2) - (frmAbout.Width \ 2))
        frmAbout.Top = Me.Top + ((Me.Height \ 2) - (frmAbout.Height \ 2))
        frmAbout.Show(Me)
    End Sub

    ''' <summary>
    ''' Shows whatever text is held in gbHeaderData.Tag.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox(gbHeaderData.Tag.ToString, MsgBoxStyle.Information)
    End Sub

    Private Sub ExportDataBy_Menu_Click(sender As Object, e As EventArgs) Handles mnuExportDataBy.Click
        frmEXPORT.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' A right click toggles between the trimmed column set and all columns except the raw EDI one.
    ''' A left click, which sorts by default, re-applies the row colours and counts and clears the
    ''' info panel.
    ''' </summary>
    Private Sub DGV1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV1.ColumnHeaderMouseClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ''RIGHT CLICK HERE
            If isAllColumnsVisible Then
                ''// HIDE (those which IS)
                isAllColumnsVisible = False
                HideSomeColumns()
            Else
                isAllColumnsVisible = True
                ''// SHOW ALL COLUMNS (excepts OriginalBaplieData
                For Each clmn As DataGridViewColumn In DGV1.Columns
                    If clmn.HeaderText = "OriginalBAPLIEData" Then Continue For
                    clmn.Visible = True
                Next
            End If
        Else
            ''// LEFT CLICK HERE
            ReColorTableRows_And_Add_SpecCount()
            ClearContainerInfoPanel()
        End If
    End Sub

    Private Sub Form1_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
    End Sub

    ''// Обработка ячейки при нажатии
    Private Sub DGV1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV1.CellEnter
        ' Every cell entered refreshes the side panel; the refresh is skipped while the panel is
        ' hidden.
        FillContainerInfoPanel(e.RowIndex, e.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Fills the info panel from one grid row. On Error Resume Next makes any failing line, such as
    ''' a missing column or a null value, skip to the next one, so the panel may be only partly
    ''' filled. Values are appended to the captions that ClearContainerInfoPanel restores, which is
    ''' why that call comes first.
    ''' </summary>
    Sub FillContainerInfoPanel(RowIndex, ColumnIndex)
        On Error Resume Next
        If Not ContainerInfoPanel.Visible Then Exit Sub

        ' A header cell gives RowIndex -1 and leaves the panel as it is.
        If RowIndex > -1 Then

            ClearContainerInfoPanel()
            Lpos.Text += DGV1("Position", RowIndex).Value.ToString
            Lnum.Text += DGV1("Number", RowIndex).Value.ToString
            Lpol.Text += DGV1("POL", RowIndex).Value.ToString
            Lpod.Text += DGV1("POD", RowIndex).Value.ToString
            Loperator.Text += DGV1("Operator", RowIndex).Value.ToString

            Dim isoCode As New ISOCodeParser(DGV1("ISO", RowIndex).Value.ToString)
            With isoCode
                ' Builds the ISO code text, then the length and type code in brackets, then " HC"
                ' when isHighCube is true.
                Ltype.Text += .txtCODE & String.Format(" ({0}{1})", .LengthInFeet, .TypeCode) & If(.isHighCube, " HC", "")
                pbCONTAINER.Image = .ContainerPicture
                ''If iso info is needs in form
                btnShowContainerInfo.Tag = .GetFullData
            End With 'ISO

            ' An empty weight adds nothing. Otherwise Val parses it and the format groups
            ' thousands with the culture's separator; for example, 24500 becomes "24,500 кг." in a
            ' culture that uses a comma.
            Lweight.Text += If(DGV1("Weight(kg)", RowIndex).Value.ToString <> "",
                               Format(Val(DGV1("Weight(kg)", RowIndex).Value.ToString), "#,# кг."), "")

            ''==========================================================================
            Lvgm.Text += If(DGV1("VGM", RowIndex).Value.ToString <> "", DGV1("VGM", RowIndex).Value.ToString, "None")
            ' A missing VGM shows as "None" in red; any other value shows in white.
            If Lvgm.Text.EndsWith("None") Then
                Lvgm.ForeColor = Color.Red
            Else
                Lvgm.ForeColor = Color.White
            End If
            ''==========================================================================

            If Not IsDBNull(DGV1("IsOOG", RowIndex).Value) Then
                If DGV1("IsOOG", RowIndex).Value = True Then
                    If Not IsDBNull(DGV1("OF", RowIndex).Value) Then
                        If DGV1("OF", RowIndex).Value <> "" Then
                            OFFF.Text &= DGV1("OF", RowIndex).Value
                        End If
                    End If
                    ''
                    If Not IsDBNull(DGV1("OA", RowIndex).Value) Then
                        If DGV1("OA", RowIndex).Value <> "" Then
                            OAAA.Text &= DGV1("OA", RowIndex).Value
                        End If
                    End If
                    ''
                    If Not IsDBNull(DGV1("OR", RowIndex).Value) Then
                        If DGV1("OR", RowIndex).Value <> "" Then
                            ORRR.Text &= DGV1("OR", RowIndex).Value
                        End If
                    End If
                    ''
                    If Not IsDBNull(DGV1("OL", RowIndex).Value) Then
                        If DGV1("OL", RowIndex).Value <> "" Then
                            OLLL.Text &= DGV1("OL", RowIndex).Value
                        End If
                    End If
                    ''
                    If Not IsDBNull(DGV1("OH", RowIndex).Value) Then
                        If DGV1("OH", RowIndex).Value <> "" Then
                            OHHH.Text &= DGV1("OH", RowIndex).Value
                        End If
                    End If
                End If
            End If


            ' Only reefers get a set point; other rows show "- - -". A value other than "Empty" is
            ' compared numerically, so "5" shows as "SP: +5", while "-18" and "0" show as they
            ' are.
            If Not IsDBNull(DGV1("IsREEFER", RowIndex).Value) AndAlso DGV1("IsREEFER", RowIndex).Value <> False Then
                If DGV1("SP", RowIndex).Value.ToString <> "Empty" Then
                    If DGV1("SP", RowIndex).Value.ToString > 0 Then
                        Ltemp.Text += "+" & DGV1("SP", RowIndex).Value.ToString
                    Else
                        Ltemp.Text += DGV1("SP", RowIndex).Value.ToString
                    End If
                Else
                    Ltemp.Text += DGV1("SP", RowIndex).Value.ToString
                End If
            Else
                Ltemp.Text += "- - -"
            End If

            ' The list separator inside a description becomes a line break, so each part gets its
            ' own line.
            Tdescription.Text = If(DGV1("Description", RowIndex).Value.ToString <> "", DGV1("Description", RowIndex).Value.ToString.Replace(BAPLIE_Reader.listSep, vbCrLf), "- - -")
            TEDISource.Text = DGV1("OriginalBAPLIEData", RowIndex).Value.ToString

            ''// DG=LIST
            Dim dgClasses() = DGV1("DG-Class", RowIndex).Value.ToString.Split(BAPLIE_Reader.listSep)
            Dim unNumbers() = DGV1("UNNo", RowIndex).Value.ToString.Split(BAPLIE_Reader.listSep)
            Dim dgWeights() = DGV1("IMDG(kg)", RowIndex).Value.ToString.Split(BAPLIE_Reader.listSep)
            Dim descriptions() = DGV1("Description", RowIndex).Value.ToString.Split(BAPLIE_Reader.listSep)

            ''// добавим отдельно DG-Класс
            For I As Integer = 0 To dgClasses.Length - 1
                LV_DG.Items.Add(dgClasses(I)).SubItems.AddRange(New String() {"", "", ""})
            Next
            ''// добавим отдельно UN
            For I As Integer = 0 To unNumbers.Length - 1
                LV_DG.Items.Item(I).SubItems(1).Text = unNumbers(I)
            Next
            ''// добавим отдельно ВЕС ОПАСНИ
            For I As Integer = 0 To dgWeights.Length - 1
                LV_DG.Items.Item(I).SubItems(2).Text = dgWeights(I)
            Next
            ''// добавим отдельно ОПИСАНИЕ
            For I As Integer = 0 To descriptions.Length - 1
                ' Descriptions beyond the item count are appended to the last item. For example,
                ' two classes and three descriptions put the third description after the second
                ' item's description.
                If LV_DG.Items.Count - 1 < I Then
                    LV_DG.Items.Item(LV_DG.Items.Count - 1).SubItems(3).Text &= descriptions(I).Trim.Trim(",")
                Else
                    LV_DG.Items.Item(I).SubItems(3).Text = descriptions(I).Trim.Trim(",")
                End If
            Next

            If LV_DG.Items.Count <> 0 Then
                gbIMDG.Visible = True
                If LV_DG.Items.Count = 1 Then
                    ' A non-DG row still yields one item, because splitting an empty string gives
                    ' one empty part; a single item with a blank class, UN number and weight
                    ' therefore hides the group.
                    If LV_DG.Items.Item(0).Text.Trim = "" And
                       LV_DG.Items.Item(0).SubItems(1).Text.Trim = "" And
                       LV_DG.Items.Item(0).SubItems(2).Text.Trim = "" Then
                        gbIMDG.Visible = False
                    End If
                End If
            Else
                gbIMDG.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the ISO details that FillContainerInfoPanel stored in this button's Tag.
    ''' </summary>
    Private Sub btnShowContainerInfo_Click(sender As Object, e As EventArgs) Handles btnShowContainerInfo.Click
        MsgBox(btnShowContainerInfo.Tag)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ISOTypeChecker.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Toggles a reefer-only view. The first click shows only rows with IsREEFER true and
    ''' underlines this menu. A second click, while DGV1.Tag is "ShowREEFERS", shows every row
    ''' again. Clicking another filter menu switches directly, since each filter sets its own Tag
    ''' value.
    ''' </summary>
    Private Sub mnuListReefer_Click(sender As Object, e As EventArgs) Handles mnuListReefer.Click

        DGV1.SuspendLayout()

        ' An empty grid resets every filter marker and returns without filtering.
        If DGV1.Rows.Count = 0 Then
            DGV1.Tag = ""
            mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
            mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
            mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            MsgBox("No containers in the list")
            DGV1.ResumeLayout()
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        ' Matches are rows whose IsREEFER value is non-null, non-empty and true; Cast(Of Object)
        ' leaves these checks late bound.
        Dim selectedRows = DGV1.Rows.Cast(Of Object)().Where(Function(Row) Not IsDBNull(Row.Cells("IsREEFER").Value) AndAlso Row.Cells("IsREEFER").Value.ToString <> "" AndAlso Row.Cells("IsREEFER").Value = True).ToArray()
        If selectedRows.Distinct.Count <> 0 Then
            DGV1.ClearSelection()
            ' Hiding the row that holds the current cell, or the row at the binding's position,
            ' throws, so the current cell is cleared and the position moved to the first row to
            ' show before any row's Visible is set to False.
            DGV1.CurrentCell = Nothing
            selectedRows(0).Visible = True
            BindingContext(DGV1.DataSource).Position = selectedRows(0).Index

            If DGV1.Tag <> "ShowREEFERS" Then
                DGV1.Tag = "ShowREEFERS"
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Underline)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)

                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Selected = False
                    ' Rows with a null flag keep their current visibility instead of being hidden.
                    If Not IsDBNull(Row.Cells("IsREEFER").Value) Then
                        If Row.Cells("IsREEFER").Value = True Then
                            Row.Visible = True
                        Else
                            Row.Visible = False

                        End If
                    End If
                Next
            Else
                ' A second click on the active filter clears it and shows every row.
                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Visible = True
                Next

                DGV1.Tag = ""
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            End If

            ' The panel is cleared because the row it described may now be hidden.
            ClearContainerInfoPanel()

        Else
            '// selectedRows.Distinct.Count = 0
            MsgBox("This file does not contains REEFER containers")
        End If
        DGV1.ResumeLayout()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same toggle as mnuListReefer_Click, but for rows with IsOOG true, using the Tag "ShowOOG".
    ''' </summary>
    Private Sub mnuListOOG_Click(sender As Object, e As EventArgs) Handles mnuListOOG.Click

        DGV1.SuspendLayout()
        If DGV1.Rows.Count = 0 Then
            DGV1.Tag = ""
            mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
            mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
            mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            MsgBox("No containers in the list")
            DGV1.ResumeLayout()
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim selectedRows = DGV1.Rows.Cast(Of Object)().Where(Function(Row) Not IsDBNull(Row.Cells("IsOOG").Value) AndAlso Row.Cells("IsOOG").Value.ToString <> "" AndAlso Row.Cells("IsOOG").Value = True).ToArray()
        If selectedRows.Distinct.Count <> 0 Then
            DGV1.ClearSelection()
            DGV1.CurrentCell = Nothing
            selectedRows(0).Visible = True
            BindingContext(DGV1.DataSource).Position = selectedRows(0).Index

            If DGV1.Tag <> "ShowOOG" Then
                DGV1.Tag = "ShowOOG"
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Underline)
                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Selected = False
                    If Not IsDBNull(Row.Cells("IsOOG").Value) Then
                        If Row.Cells("IsOOG").Value = True Then
                            Row.Visible = True
                        Else
                            Row.Visible = False

                        End If
                    End If
                Next
            Else
                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Visible = True
                Next
                DGV1.Tag = ""
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            End If

            ClearContainerInfoPanel()

        Else
            MsgBox("This file does not contains OOG containers")
        End If
        DGV1.ResumeLayout()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same toggle as mnuListReefer_Click, but for rows with IsIMDG true, using the Tag "ShowIMDG".
    ''' </summary>
    Private Sub mnuListDG_Click(sender As Object, e As EventArgs) Handles mnuListDG.Click

        DGV1.SuspendLayout()
        If DGV1.Rows.Count = 0 Then
            DGV1.Tag = ""
            mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
            mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
            mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            MsgBox("No containers in the list")
            DGV1.ResumeLayout()
            Cursor = Cursors.Default
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim selectedRows = DGV1.Rows.Cast(Of Object)().Where(Function(Row) Not IsDBNull(Row.Cells("IsIMDG").Value) AndAlso Row.Cells("IsIMDG").Value.ToString <> "" AndAlso Row.Cells("IsIMDG").Value = True).ToArray()
        If selectedRows.Distinct.Count <> 0 Then
            DGV1.ClearSelection()
            DGV1.CurrentCell = Nothing
            selectedRows(0).Visible = True
            BindingContext(DGV1.DataSource).Position = selectedRows(0).Index

            If DGV1.Tag <> "ShowIMDG" Then
                DGV1.Tag = "ShowIMDG"
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Underline)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Selected = False
                    If Not IsDBNull(Row.Cells("IsIMDG").Value) Then
                        If Row.Cells("IsIMDG").Value = True Then
                            Row.Visible = True
                        Else
                            Row.Visible = False

                        End If
                    End If

                Next
            Else
                For Each Row As DataGridViewRow In DGV1.Rows
                    Row.Visible = True
                Next
                DGV1.Tag = ""
                mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
                mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
                mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
            End If

            ClearContainerInfoPanel()

        Else
            MsgBox("This file does not contains IMDG containers")
        End If
        DGV1.ResumeLayout()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' A right click on any filter menu shows every row and clears the active filter, whichever one
    ''' it was.
    ''' </summary>
    Private Sub mnuListDG_MouseUp(sender As Object, e As MouseEventArgs) Handles mnuListDG.MouseUp, mnuListReefer.MouseUp, mnuListOOG.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For Each Row As DataGridViewRow In DGV1.Rows
                Row.Visible = True
            Next

            DGV1.Tag = ""
            mnuListDG.Font = New Font(mnuListDG.Font, FontStyle.Regular)
            mnuListReefer.Font = New Font(mnuListReefer.Font, FontStyle.Regular)
            mnuListOOG.Font = New Font(mnuListOOG.Font, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the group holding the raw EDI text of the selected row.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        gbEDISource.Visible = Not gbEDISource.Visible
    End Sub

    ''' <summary>
    ''' Toggles the info panel and stores the state in the label text, which ShowData reads on the
    ''' next load. The panel is filled at once when shown, because FillContainerInfoPanel ignores
    ''' cells entered while it was hidden.
    ''' </summary>
    Private Sub lblShowHideInfo_Click(sender As Object, e As EventArgs) Handles lblShowHideInfo.Click

        ContainerInfoPanel.Visible = Not ContainerInfoPanel.Visible

        If ContainerInfoPanel.Visible Then
            lblShowHideInfo.Text = "Hide Info"
            If DGV1.CurrentCell IsNot Nothing Then
                FillContainerInfoPanel(DGV1.CurrentCell.RowIndex, DGV1.CurrentCell.ColumnIndex)
            End If
        Else
            lblShowHideInfo.Text = "Show Info"
        End If
    End Sub

    Private Sub ChangePOLPODToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePOLPODToolStripMenuItem.Click
        ChangePOLPOD.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Copies each column's "Name = Width" to the clipboard, one per line; for example, "Position =
    ''' 65".
    ''' </summary>
    Private Sub SetColWidthToClipboard_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim l As New List(Of String)

        For Each col As DataGridViewColumn In DGV1.Columns
            l.Add(col.Name & " = " & col.Width)
        Next

        Clipboard.SetText(Join(l.ToArray, vbCrLf))
        MsgBox("All columns' width save to clipboard.")
    End Sub

End Class
