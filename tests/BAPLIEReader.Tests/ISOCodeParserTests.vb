Imports System.IO

Public Class ISOCodeParserTests

    <Test>
    Public Sub LengthAndHeightCodes()
        ' Input is trimmed and upper-cased, as txtCODE shows, before the size characters are
        ' looked up.
        With New ISOCodeParser(" l5g1 ")
            Assert.That(.txtCODE, [Is].EqualTo("L5G1"))
            ' Sizes are millimetre strings, while the feet values use a feet'inches form such as
            ' 9'6.
            Assert.That({.length, .LengthInFeet, .height, .width, .HeightInFeet}, [Is].EqualTo({"13716", "45", "2895", "2438", "9'6"}))
            Assert.That(.isHighCube)
        End With
        With New ISOCodeParser("CPG1")
            ' A length that is not whole feet shows as 24'6, and an open-ended height as >2895,
            ' which still counts as high cube.
            Assert.That({.length, .LengthInFeet, .height, .width}, [Is].EqualTo({"7430", "24'6", ">2895", "2500"}))
            Assert.That(.isHighCube)
        End With
        With New ISOCodeParser("2900")
            ' This height is only an upper bound, =<1219 mm, which is 4 feet, so it is not high
            ' cube.
            Assert.That({.height, .HeightInFeet}, [Is].EqualTo({"=<1219", "4"}))
            Assert.That(.isHighCube, [Is].False)
        End With
        ' Characters no case lists leave their fields at Nothing.
        With New ISOCodeParser("0XG1")
            Assert.That({.length, .LengthInFeet, .height, .width}, [Is].All.Null)
        End With
    End Sub

    <Test>
    Public Sub LetterTypeGroups()
        ' In each letter group, the second letter picks the two-letter TypeCode and the detail
        ' digit picks the Description. For example, R1 gives RF with the mechanically refrigerated
        ' and heated text.
        Dim groups = From code In {"22G1", "22V0", "22B3", "22S1", "22R1", "22H5", "22U1", "22P3", "22T6", "22A7"}
                     Let parsed = New ISOCodeParser(code)
                     Select parsed.TypeCode & " " & parsed.Description
        ' Several groups share one TypeCode, as V, B and S all give DV. A7 gives the text N/A, not
        ' Nothing.
        Assert.That(groups, [Is].EqualTo({"DV Passive vents at upper part of cargo space",
                                          "DV Non-mechanical system, vents at lower and upper parts of cargo space",
                                          "DV Horizontal discharge, test pressure 150 kPa",
                                          "DV Automobile carrier",
                                          "RF Mechanically refrigerated and heated",
                                          "RF Insulated; heat transfer coefficient K=0.4 W/(m2.K)",
                                          "OT Opening(s) at one or both ends, plus removable top member(s) in end frame (s)",
                                          "FL Folding complete end structure",
                                          "TK Minimum pressure 600 kPa",
                                          "AS N/A"}))
        ' A letter group with a letter as detail keeps its name but has no description.
        With New ISOCodeParser("22GX")
            Assert.That(.TypeName, [Is].EqualTo("General purpose container without ventilation"))
            Assert.That(.Description, [Is].Null)
        End With
    End Sub

    <Test>
    Public Sub NumericTypeTable()
        With New ISOCodeParser("2200")
            Assert.That(.TypeCode, [Is].EqualTo("DV"))
            ' The table's Description is compared exactly, so its trailing space is part of the
            ' expected text.
            Assert.That(.Description, [Is].EqualTo("DV General purpose containers, Opening(s) at one or both ends "))
            ' TypeName is set only for letter groups, so a numeric code leaves it Nothing.
            Assert.That(.TypeName, [Is].Null)
        End With
        Dim typeCodes = From code In {"4532", "4551", "4565", "4586", "4576", "4595", "4539"} Select New ISOCodeParser(code).TypeCode
        ' 4539 is not in the table, so its TypeCode is Nothing. The other codes map onto the same
        ' TypeCodes as the letter groups.
        Assert.That(typeCodes, [Is].EqualTo({"RF", "OT", "FL", "DV", "TK", "AS", Nothing}))
    End Sub

    <Test>
    Public Sub PictureFollowsTypeAndLength()
        ' Lengths of 40 ft and more take the 40-foot picture; "24'6" and "" sort below "40".
        Assert.That(Picture("45G1"), [Is].EqualTo(Picture("L2G0")))
        ' Pictures are compared by their PNG bytes, so "equal" means the same drawn image.
        Assert.That(Picture("45G1"), [Is].Not.EqualTo(Picture("22G1")))
        Assert.That(Picture("C2G1"), [Is].EqualTo(Picture("22G1")))
        Assert.That(Picture("A2G1"), [Is].EqualTo(Picture("22G1")))
        ' Air/surface and unlisted numeric types share the general-purpose pictures.
        Assert.That(Picture("45A0"), [Is].EqualTo(Picture("45G1")))
        Assert.That(Picture("2239"), [Is].EqualTo(Picture("22G1")))
        ' Reefers have pictures of their own, and unlike open tops these differ between lengths.
        Assert.That(Picture("45R1"), [Is].Not.EqualTo(Picture("45G1")))
        Assert.That(Picture("22R1"), [Is].Not.EqualTo(Picture("45R1")))
        ' Both open-top lengths show one picture.
        Assert.That(Picture("22U1"), [Is].EqualTo(Picture("45U1")))
    End Sub

    <Test>
    Public Sub WrongLengthCodes()
        ' Each code fails the length check: three characters, five characters, and blanks that
        ' trim to nothing.
        For Each code In {"45G", "45G10", "  "}
            With New ISOCodeParser(code)
                ' With a wrong length, every text field becomes N/A rather than Nothing. An
                ' unlisted character inside a four-character code gives Nothing instead.
                Assert.That({.TypeName, .TypeCode, .Description, .height, .width, .length, .LengthInFeet, .HeightInFeet}, [Is].All.EqualTo("N/A"))
                Assert.That(.ContainerPicture, [Is].Null)
                Assert.That(.isHighCube, [Is].False)
                ' GetFullData replaces the whole summary with one fixed text.
                Assert.That(.GetFullData, [Is].EqualTo("Wrong ISO Code"))
            End With
        Next
    End Sub

    <Test>
    Public Sub GetFullDataSummarises()
        ' The summary shows the code with its TypeCode in brackets and the TypeName, then the
        ' Description, a blank line, and the height in mm and feet, the width and the length.
        Assert.That(New ISOCodeParser("A2G1").GetFullData, [Is].EqualTo(
                    "A2G1 (DV) General purpose container without ventilation" & vbCrLf & "Passive vents at upper part of cargo space" & vbCrLf & vbCrLf &
                    "Height=2591mm (8'6)" & vbCrLf & "Width=2438mm" & vbCrLf & "Length=7150mm"))
        ' For a numeric code, the bracket joins the length in feet to the TypeCode, here 20DV. The
        ' empty TypeName leaves a space before the line break.
        Assert.That(New ISOCodeParser("2200").GetFullData, [Does].StartWith("2200 (20DV) " & vbCrLf & "DV General purpose"))
    End Sub

    ''' <summary>
    ''' Turns a picture into bytes so that two pictures are compared by content, not by object.
    ''' </summary>
    Private Function Picture(code As String) As Byte()
        Using stream As New MemoryStream
            Call New ISOCodeParser(code).ContainerPicture.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray
        End Using
    End Function

End Class
