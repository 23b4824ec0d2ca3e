''' <summary>
''' Reads a BAPLIE stowage plan into the table that Form1 shows, one row per stowage position,
''' and fills Form1's header panel from the segments before the first LOC+147.
''' </summary>
Module BAPLIE

    ''' <summary>
    ''' Joins several values of one unit inside a cell, for example one UN number per DGS.
    ''' </summary>
    Public Const listSep As String = "|"

    ''' <summary>
    ''' True while the file named on the command line is opened, False for OPEN and drag-and-drop.
    ''' </summary>
    Public OpeningOnStartup As Boolean

    ''' <summary>
    ''' Returns Nothing after a message box when the file can't be read or holds no BAPLIE message.
    ''' A BAPLIE without LOC+147 gives the columns and no rows.
    ''' </summary>
    Function Baplie2Table(filename As String) As DataTable
        Dim segments() As String
        Try
            segments = IO.File.ReadAllText(filename, System.Text.Encoding.Default).Replace(vbCr, "").Replace(vbLf, "").Split("'")
        Catch ex As Exception
            MsgBox("Can't read file." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            Return Nothing
        End Try

        Dim unh = segments.FirstOrDefault(Function(s) Field(s, 0) = "UNH")
        If Field(unh, 2) <> "BAPLIE" Then
            MsgBox("Wrong file format.")
            Return Nothing
        End If

        ' The message identifier ends with the SMDG code, for example BAPLIE:D:95B:UN:SMDG22 is 2.2.
        Dim smdg As String = unh.Split("+")(2).Split(":").Last
        Dim version As Double = If(smdg Like "SMDG##", Val(Mid(smdg, 5, 1) & "." & Mid(smdg, 6, 1)), 0.0)
        ' Version 1.5, and a file without an SMDG code, name the ports LOC+6 and LOC+12, as
        ' ChangePOLPOD expects. 3.x names the unit's operator NAD+CF.
        Dim polQualifier = If(version < 2, "6", "9")
        Dim podQualifier = If(version < 2, "12", "11")
        Dim operatorQualifier = If(version >= 3, "CF", "CA")

        Dim table As New DataTable
        For Each name In {"Position", "Number", "POL", "POD", "Operator", "ISO", "SP", "Weight(kg)", "DG-Class", "UNNo", "Description", "VGM", "IMDG(kg)", "IsIMDG", "IsREEFER", "IsOOG", "FP", "OriginalBAPLIEData", "OF", "OA", "OR", "OL", "OH"}
            If name.StartsWith("Is") Then
                table.Columns.Add(name, GetType(Boolean)).DefaultValue = False
            Else
                table.Columns.Add(name, GetType(String))
            End If
        Next

        Dim header As New List(Of String)
        Dim row As DataRow = Nothing
        Dim ended As Boolean
        For Each segment In segments
            Dim tag = Field(segment, 0)
            If tag = "UNT" OrElse tag = "UNZ" Then ended = True
            ' Text after the last apostrophe is no segment.
            If ended OrElse tag Is Nothing Then Continue For

            ' Each LOC+147 starts a unit that runs up to the next LOC+147 or to UNT.
            If tag = "LOC" AndAlso Field(segment, 1) = "147" Then
                row = table.NewRow
                table.Rows.Add(row)
                row("Position") = Field(segment, 2)
            End If
            If row Is Nothing Then
                header.Add(segment)
                Continue For
            End If
            Append(row, "OriginalBAPLIEData", segment & "'", vbCrLf)

            Select Case tag
                Case "LOC"
                    If Field(segment, 1) = polQualifier Then row("POL") = Field(segment, 2)
                    If Field(segment, 1) = podQualifier Then row("POD") = Field(segment, 2)
                Case "NAD"
                    If Field(segment, 1) = operatorQualifier Then row("Operator") = Field(segment, 2)
                Case "EQD"
                    If Field(segment, 1) = "CN" Then
                        row("Number") = Field(segment, 2)
                        row("ISO") = Field(segment, 3)
                    End If
                Case "MEA"
                    ' 1.x and 2.x write MEA+WT and MEA+VGM, 3.x MEA+AAE+AET and MEA+AAE+VGM.
                    Dim measure = If(Field(segment, 1) = "AAE", Field(segment, 2), Field(segment, 1))
                    If row("IsIMDG") Then
                        ' A MEA given with a DGS weighs that DGS's goods: it fills the last slot.
                        row("IMDG(kg)") = Left(row("IMDG(kg)"), InStrRev(row("IMDG(kg)"), listSep)) & Field(segment, 3, 2)
                    ElseIf (measure = "WT" OrElse measure = "AET") AndAlso Field(segment, 3) = "KGM" Then
                        row("Weight(kg)") = Field(segment, 3, 2)
                    ElseIf measure = "VGM" Then
                        row("VGM") = Field(segment, 3, 2)
                    End If
                Case "TMP"
                    row("IsREEFER") = True
                    row("SP") = Field(segment, 2)
                Case "DIM"
                    ' Qualifiers 5 to 9 are the overdimensions front, back, right, left and height.
                    Dim side = Array.IndexOf({"5", "6", "7", "8", "9"}, Field(segment, 1))
                    If side >= 0 Then
                        row("IsOOG") = True
                        row({"OF", "OA", "OR", "OL", "OH"}(side)) = If(If(Field(segment, 2, 2), Field(segment, 2, 3)), Field(segment, 2, 4))
                    End If
                Case "DGS"
                    ' One slot per DGS in each DG column, so the details panel lists them side by side.
                    row("IsIMDG") = True
                    Append(row, "DG-Class", Field(segment, 2))
                    Append(row, "UNNo", Field(segment, 3))
                    Append(row, "FP", Field(segment, 4))
                    Append(row, "IMDG(kg)", "")
                Case "FTX"
                    If Field(segment, 4) IsNot Nothing Then Append(row, "Description", Field(segment, 4))
            End Select
        Next

        ' ISOCodeParser decodes a picture each time, so each ISO code is typed once.
        Dim reeferTypes As New Dictionary(Of String, Boolean)
        For Each r As DataRow In table.Rows
            Dim iso = r("ISO").ToString
            If Not reeferTypes.ContainsKey(iso) Then reeferTypes(iso) = New ISOCodeParser(iso).TypeCode = "RF"
            If reeferTypes(iso) Then r("IsREEFER") = True
            If r("IsREEFER") AndAlso IsDBNull(r("SP")) Then r("SP") = "Empty"
        Next

        Dim unb = header.FirstOrDefault(Function(s) s.StartsWith("UNB+"))
        Dim tdt = header.FirstOrDefault(Function(s) s.StartsWith("TDT+"))
        Dim dtm = Function(code As String) Field(header.FirstOrDefault(Function(s) s.StartsWith("DTM+" & code & ":")), 1, 2)
        Dim loc = Function(code As String) Field(header.FirstOrDefault(Function(s) s.StartsWith("LOC+" & code & "+")), 2)
        With Form1
            .gbHeaderData.Tag = Join(header.ToArray, "'" & vbCrLf) & "'"
            .fVerStatus.Tag = version
            .fVerStatus.Text = "BAPLIE version " & Format(version, "0.0")
            .TextBox1.Text = Field(unb, 2)
            .TextBox2.Text = Field(unb, 3)
            .MessageID.Text = Field(unh, 1)
            .TextBox14.Text = dtm("137")
            .TextBox4.Text = Field(tdt, 8, 4)
            .TextBox5.Text = If(Field(tdt, 8, 2) = "103", Field(tdt, 8), "")
            .TextBox8.Text = If(Field(tdt, 8, 2) = "IMO" OrElse Field(tdt, 8, 2) = "146", Field(tdt, 8), "")
            .TextBox6.Text = Field(tdt, 5)
            .TextBox9.Text = Field(tdt, 2)
            .TextBox10.Text = loc("5")
            .TextBox11.Text = loc("61")
            .TextBox12.Text = If(dtm("133"), dtm("136"))
            .TextBox13.Text = If(dtm("132"), dtm("178"))
            .TextBox7.Text = Field(header.FirstOrDefault(Function(s) s.StartsWith("NAD+")), 2)
        End With
        Return table
    End Function

    ''' <summary>
    ''' One component of one element of a segment, or Nothing where the segment doesn't give it.
    ''' Element 0 is the tag. For example Field("MEA+WT++KGM:24000", 3, 2) is "24000".
    ''' </summary>
    Private Function Field(segment As String, element As Integer, Optional component As Integer = 1) As String
        If segment Is Nothing Then Return Nothing
        Dim elements() = segment.Split("+")
        If element >= elements.Length Then Return Nothing
        Dim components() = elements(element).Split(":")
        If component > components.Length OrElse components(component - 1) = "" Then Return Nothing
        Return components(component - 1)
    End Function

    Private Sub Append(row As DataRow, column As String, value As String, Optional separator As String = listSep)
        row(column) = If(IsDBNull(row(column)), "", row(column) & separator) & value
    End Sub

End Module
