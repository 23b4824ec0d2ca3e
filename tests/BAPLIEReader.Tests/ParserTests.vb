''' <summary>
''' The rules of Baplie2Table that the jobs rest on.
''' </summary>
Public Class ParserTests

    ''' <summary>
    ''' Row pulls the named columns of one row in the order given, so the expected array is compared
    ''' position by position; a wrong column name or row index throws instead of failing the
    ''' assertion.
    ''' </summary>
    Private Function Row(table As DataTable, index As Integer, ParamArray columns() As String) As Object()
        Return columns.Select(Function(c) table.Rows(index)(c)).ToArray
    End Function

    <Test>
    Public Sub VersionPicksTheQualifiersOfPortsOperatorAndWeights()
        ' Baplie2Table leaves the version it detected in the Tag of fVerStatus on Form1, so each
        ' check of that Tag must come right after the parse it belongs to.
        Dim v15 = Baplie2Table(Data("v15.edi"))
        Assert.That(Program.Forms.Form1.fVerStatus.Tag, [Is].EqualTo(1.5))
        ' Table cells come back as strings, so a weight is compared as "10000" and not as a
        ' number.
        Assert.That(Row(v15, 0, "POL", "POD", "Operator", "Weight(kg)"), [Is].EqualTo({"JPTYO", "USLAX", "CAR", "10000"}))

        Dim v31 = Baplie2Table(Data("v31.edi"))
        Assert.That(Program.Forms.Form1.fVerStatus.Tag, [Is].EqualTo(3.1))
        Assert.That(Row(v31, 0, "Number", "ISO", "POL", "POD", "Operator", "Weight(kg)", "VGM"),
                    [Is].EqualTo({"CONU1234567", "45G1", "SGSIN", "CNSHA", "OPR", "28000", "28100"}))

        Dim v22 = Baplie2Table(Data("v22.edi"))
        Assert.That(Program.Forms.Form1.fVerStatus.Tag, [Is].EqualTo(2.2))
        Assert.That(Row(v22, 0, "POL", "POD", "Operator", "Weight(kg)", "VGM"), [Is].EqualTo({"NLRTM", "DEHAM", "MSC", "24000", "24500"}))

        ' Without an SMDG code the version is 0.0 and the ports are read as in 1.5.
        Dim noCode = Data("v15.edi", copy:=True)
        ' Cutting ":SMDG15'" down to "'" removes only the version code and keeps the segment
        ' terminator; the edit goes to the copy Data returns with copy:=True.
        IO.File.WriteAllText(noCode, IO.File.ReadAllText(noCode).Replace(":SMDG15'", "'"))
        Assert.That(Row(Baplie2Table(noCode), 0, "POL", "POD"), [Is].EqualTo({"JPTYO", "USLAX"}))
        Assert.That(Program.Forms.Form1.fVerStatus.Tag, [Is].EqualTo(0.0))
    End Sub

    <Test>
    Public Sub HeaderFieldsComeFromTheSegmentsBeforeTheFirstUnit()
        Dim main = Program.Forms.Form1
        ' The header values land in text boxes on Form1; TextBox5 stays "" because v31.edi gives
        ' nothing for that field.
        Baplie2Table(Data("v31.edi"))
        Assert.That({main.TextBox4.Text, main.TextBox5.Text, main.TextBox8.Text, main.TextBox6.Text, main.TextBox9.Text, main.TextBox7.Text},
                    [Is].EqualTo({"VESSEL31", "", "9123456", "CAR", "V31", "CAR"}))
        Assert.That({main.TextBox10.Text, main.TextBox11.Text, main.TextBox12.Text, main.TextBox13.Text},
                    [Is].EqualTo({"SGSIN", "CNSHA", "202601011800", "202601031800"}))

        Baplie2Table(Data("v22.edi"))
        ' TextBox8 is "" after v22.edi even though v31.edi had filled it, so each parse overwrites
        ' every header box rather than keeping the old values.
        Assert.That({main.TextBox12.Text, main.TextBox13.Text, main.TextBox8.Text}, [Is].EqualTo({"202601011800", "202601020800", ""}))
        ' gbHeaderData.Tag holds the header text joined by CRLF, and v22.edi gives ten pieces.
        Assert.That(main.gbHeaderData.Tag.ToString.Split({vbCrLf}, StringSplitOptions.None).Length, [Is].EqualTo(10))
    End Sub

    <Test>
    Public Sub UnitsWithDangerousGoodsReeferOutOfGaugeAndNone()
        Dim v31 = Baplie2Table(Data("v31.edi"))
        ' IsIMDG holds a Boolean while the other columns hold strings, so the expected array mixes
        ' True with text.
        Assert.That(Row(v31, 0, "IsIMDG", "DG-Class", "UNNo", "FP", "IMDG(kg)", "Description"), [Is].EqualTo({True, "2.1", "1075", "-104", "500", "LPG"}))
        Assert.That(Row(v31, 0, "IsOOG", "OR", "OF", "IsREEFER", "SP"), [Is].EqualTo({True, "15", DBNull.Value, True, "5"}))

        Dim v22 = Baplie2Table(Data("v22.edi"))
        ' One slot per DGS, the flash point left empty where a DGS gives none.
        Assert.That(Row(v22, 0, "DG-Class", "UNNo", "FP", "Description"), [Is].EqualTo({"3|8", "1263|1760", "23|", "PAINT|CORROSIVE LIQUID"}))
        ' A unit with no dangerous goods or out-of-gauge data gets False in those flags, not
        ' DBNull.
        Assert.That(Row(v22, 1, "IsREEFER", "SP", "IsIMDG", "IsOOG"), [Is].EqualTo({True, "-18", False, False}))
        ' Only the dimensions the file gives are filled; OA stays DBNull.
        Assert.That(Row(v22, 2, "IsOOG", "OF", "OH", "OA"), [Is].EqualTo({True, "20", "35", DBNull.Value}))
        ' A reefer type without TMP is a reefer with SP "Empty"; a unit without weights keeps DBNull.
        Assert.That(Row(v22, 3, "IsREEFER", "SP", "Weight(kg)", "VGM", "DG-Class"), [Is].EqualTo({True, "Empty", DBNull.Value, DBNull.Value, DBNull.Value}))
        ' OriginalBAPLIEData keeps the unit's raw segments in file order, each still ending in its
        ' apostrophe, joined by CRLF.
        Assert.That(v22.Rows(3)("OriginalBAPLIEData"), [Is].EqualTo(
                    "LOC+147+0180482::5'" & vbCrLf & "LOC+9+NLRTM'" & vbCrLf & "LOC+11+BEANR'" & vbCrLf & "EQD+CN+MSCU2222222+45R1+++5'" & vbCrLf & "NAD+CA+MSC:172:20'"))
        ' A 1.5 unit with no VGM keeps DBNull there, and a unit that is not a reefer has no set
        ' point.
        Assert.That(Row(Baplie2Table(Data("v15.edi")), 0, "IsREEFER", "SP", "VGM", "IsIMDG"), [Is].EqualTo({False, DBNull.Value, DBNull.Value, False}))
    End Sub

    <Test>
    Public Sub FilesWithoutUnitsOrWithoutABaplieMessage()
        Dim empty = Baplie2Table(Data("nounits.edi"))
        Assert.That(empty.Rows.Count, [Is].EqualTo(0))
        ' All 23 columns are built even when the file has no units, so callers can bind the table
        ' without checking it.
        Assert.That(empty.Columns.Count, [Is].EqualTo(23))

        Dim coprar = Data("v15.edi", copy:=True)
        IO.File.WriteAllText(coprar, IO.File.ReadAllText(coprar).Replace("BAPLIE:", "COPRAR:"))
        Dim result As DataTable = Nothing
        ' Answer collects the messages shown during the call; a file whose message type is not
        ' BAPLIE gives exactly one message, and no table is returned, so result stays Nothing.
        Assert.That(Answer(Sub() result = Baplie2Table(coprar)), [Is].EqualTo({"Wrong file format."}))
        Assert.That(result, [Is].Null)
        ' A path that does not exist gives a single message that starts with "Can't read file."
        ' and may go on with more text.
        Assert.That(Answer(Sub() result = Baplie2Table(coprar & ".missing")).Single, [Does].StartWith("Can't read file."))
        Assert.That(result, [Is].Null)
    End Sub

End Class
