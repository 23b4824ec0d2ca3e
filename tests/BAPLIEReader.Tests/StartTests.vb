''' <summary>
''' These tests start the application through Program.Application.Run, which blocks until the main
''' form closes. Before starting it, each start test arms a WinForms Timer whose Tick handler reads
''' the state of Form1 into local variables and closes the form. That ends Run, and the assertions
''' then check the captured values. The last test instead loads a sample file, then drives the INFO
''' menu and a button to reach the ISO type checker dialog. It reads the dialog's description as the
''' type code text changes.
''' </summary>
Public Class StartTests

    <Test>
    Public Sub Start_ShowsOnlyFileMenuTheOpenLabelAndTheStatusBar()
        Dim menus As String = Nothing, openLabel As Boolean, statusBar As Boolean, title As String = Nothing
        ' The 300 ms delay lets Run load and show the form before the handler reads it; the Tick
        ' event fires on the UI thread, so the controls can be touched directly.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                ' Stopping first keeps the handler from running a second time while it closes the
                ' form.
                timer.Stop()
                With Program.Forms.Form1
                    ' Only visible top-level menu items are joined, so "FILE" means every other
                    ' menu is hidden at start.
                    menus = String.Join(",", .MenuStrip1.Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible).Select(Function(i) i.Text))
                    openLabel = .Controls("LinkLabel_OpenFile").Visible
                    statusBar = .StatusStrip1.Visible
                    title = .Text & " / " & .AuthorLabel.Text
                    .Close()
                End With
            End Sub
        timer.Start()
        ' An empty argument array starts the form with no file to open.
        Program.Application.Run(New String() {})

        Assert.That(menus, [Is].EqualTo("FILE"))
        Assert.That(openLabel And statusBar)
        Assert.That(title, [Is].EqualTo("BAPLIE Reader / Author: John Smith"))
    End Sub

    <Test>
    Public Sub Start_OpensTheFileNamedOnTheCommandLine()
        Dim units As Integer
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                units = Program.Forms.Form1.DGV1.RowCount
                Program.Forms.Form1.Close()
            End Sub
        timer.Start()
        ' The path passed as the first argument is loaded at start, so the grid should hold the
        ' four units that v22.edi yields in ParserTests.
        Program.Application.Run(New String() {Data("v22.edi")})

        Assert.That(units, [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub CheckISOType_DescribesAFourCharacterCodeAndRejectsAShorterOne()
        Dim description As String = Nothing, picture As Image = Nothing, wrong As String = Nothing
        Open(Data("v22.edi"))
        Answer(Sub()
                   Program.Forms.Form1.mnuINFO.PerformClick()
                   Program.Forms.Form1.Button2.PerformClick()
               End Sub,
               Function(dialog)
                   Dim checker = DirectCast(dialog, ISOTypeChecker)
                   checker.txtTypeCode.Text = "45G1"
                   description = checker.txtDescription.Text
                   picture = checker.PictureBox1.Image
                   ' The description updates as the text changes, with no extra click, so a
                   ' three-character code shows "Wrong ISO Code" right away.
                   checker.txtTypeCode.Text = "45G"
                   wrong = checker.txtDescription.Text
                   checker.Close()
                   Return True
               End Function)

        ' The expected text is the code with its size and group name, a detail line, a blank line,
        ' then height, width and length in millimetres.
        Assert.That(description, [Is].EqualTo("45G1 (40DV) General purpose container without ventilation" & vbCrLf &
                                              "Passive vents at upper part of cargo space" & vbCrLf & vbCrLf &
                                              "Height=2895 mm (9'6) HighCube" & vbCrLf & "Width=2438 mm" & vbCrLf & "Length=12192 mm"))
        Assert.That(picture, [Is].Not.Null)
        Assert.That(wrong, [Is].EqualTo("Wrong ISO Code"))
    End Sub

End Class
