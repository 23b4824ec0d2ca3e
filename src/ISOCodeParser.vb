''' <summary>
''' Decodes a four-character container size-and-type code into display fields, and all decoding
''' happens in the constructor, so each instance holds the finished result for one code. The first
''' character sets the length, the second sets height, width and the high-cube flag, and the third
''' and fourth together set the type name, two-letter type code and description. When the third
''' character is not one of the listed letters, the last two characters are looked up as one
''' two-character key instead. The resulting TypeCode and LengthInFeet then choose one of the
''' embedded Base64 images, which is decoded into ContainerPicture. GetFullData only formats
''' whatever the constructor left in the public fields, and returns a fixed error text when the
''' stored code is not four characters long.
''' </summary>
Public Class ISOCodeParser

    ''' <summary>
    ''' Single-character slices of txtCODE, filled only after the length check passes and read only
    ''' by the constructor's Select Case blocks. For a rejected code they are never assigned and
    ''' stay Nothing. lengthCode drives the length table.
    ''' </summary>
    Private lengthCode As String
    ''' <summary>
    ''' Second character of the code; the only input to the height, width, HeightInFeet and
    ''' isHighCube table, so those four always change together.
    ''' </summary>
    Private heightcode As String
    ''' <summary>
    ''' Third character of the code. A letter picks a named type group with its own detail table;
    ''' anything else sends the constructor to the two-character table keyed on this value joined
    ''' with typeDetailCode.
    ''' </summary>
    Private typeGroupCode As String
    ''' <summary>
    ''' Fourth character of the code. Inside a letter group it picks the Description; for digit
    ''' groups it forms the second half of the combined key, e.g. "2210" gives key "10".
    ''' </summary>
    Private typeDetailCode As String
    ''' <summary>
    ''' Holds the input after Trim and ToUpper, so " 22g1 " is stored as "22G1" and matched against
    ''' the upper-case letter cases below. GetFullData checks this field's length again at call
    ''' time, so assigning a different length here after construction makes GetFullData return the
    ''' error text even though the decoded fields still hold their values.
    ''' </summary>
    Public txtCODE As String

    ''' <summary>
    ''' Set only on the letter-group path; digit type groups never assign it, so it stays Nothing
    ''' and GetFullData concatenates it as empty text.
    ''' </summary>
    Public TypeName As String
    ''' <summary>
    ''' Two-letter family (DV, RF, OT, FL, TK or AS) that the image step switches on. It stays
    ''' Nothing when neither the letter groups nor the two-character table match, and the image step
    ''' then falls to its general-purpose branch.
    ''' </summary>
    Public TypeCode As String
    ''' <summary>
    ''' Holds "N/A" both for rejected codes and for table rows written as "N/A". It stays Nothing
    ''' when the fourth character is missing from the chosen table, e.g. a letter after a letter
    ''' group, as in "22GX".
    ''' </summary>
    Public Description As String
    ''' <summary>
    ''' Millimetre sizes kept as text, because several rows are ranges, bounds or words, such as
    ''' "2438~2500", "&gt;2895", "=&lt;1219" and "unassigned". Any numeric use of these values has
    ''' to handle those forms first.
    ''' </summary>
    Public height As String
    Public width As String
    Public length As String

    ''' <summary>
    ''' Feet values kept as text, with an apostrophe before the inches, e.g. "8'6" or "24'6".
    ''' LengthInFeet is empty for lengths that have no foot value. The image step compares it as a
    ''' string against "40".
    ''' </summary>
    Public LengthInFeet As String
    Public HeightInFeet As String
    ''' <summary>
    ''' True only for height codes whose height is 2895 mm or the bound "&gt;2895". A rejected code,
    ''' or a height code missing from the table, leaves it False.
    ''' </summary>
    Public isHighCube As Boolean
    ''' <summary>
    ''' A new Bitmap decoded from Base64 for every accepted code, and Nothing for rejected codes.
    ''' Nothing in this class disposes it, so whoever holds the instance controls its lifetime.
    ''' </summary>
    Public ContainerPicture As Bitmap

    ''' <summary>
    ''' Formats the current field values into multi-line text without decoding anything, so edits to
    ''' the public fields show up here. For "22G1" the lines are "22G1 (20DV) General purpose
    ''' container without ventilation", then "Passive vents at upper part of cargo space", a blank
    ''' line, "Height=2591mm (8'6)", "Width=2438mm" and "Length=6068mm".
    ''' </summary>
    Public ReadOnly Property GetFullData As String
        Get
            ' Starts empty so that both branches below assign a complete string before it is
            ' returned.
            Dim summary As String = ""
            ' Repeats the constructor's length rule, so a rejected code returns only the error
            ' text and never shows its "N/A" fields. A code with four characters that matched no
            ' table still takes this branch and prints its empty fields.
            If txtCODE.Trim.Length = 4 Then
                ' Nothing values concatenate as empty text and String.Format writes them as empty,
                ' so unmatched fields leave gaps instead of throwing. For example, "2200" gives
                ' "2200 (20DV) " with no type name after it, because the digit path never sets
                ' TypeName.
                summary = txtCODE + String.Format(" ({0}{1}) ", LengthInFeet, TypeCode) + TypeName
                summary += vbNewLine + Description
                ' The suffix is added only when isHighCube is True. For "45G1" this line becomes
                ' "Height=2895mm (9'6) HighCube". For "22G1" it stays "Height=2591mm (8'6)".
                summary += vbNewLine + vbNewLine + "Height=" + height + "mm" + String.Format(" ({0})", HeightInFeet) + If(isHighCube, " HighCube", "")
                summary += vbNewLine + "Width=" + width + "mm"
                summary += vbNewLine + "Length=" + length + "mm"
            Else

                ' Reached for any stored code whose trimmed length is not 4, including an empty
                ' string.
                summary = "Wrong ISO Code"
            End If

            Return summary
        End Get
    End Property
    ''' <summary>
    ''' Decodes the code in a fixed order: length, then height, then type, then picture. The picture
    ''' step must stay last because it reads TypeCode and LengthInFeet, which the earlier steps set.
    ''' The argument must not be Nothing, because Trim is called on it directly. Characters that
    ''' match no table row do not reject the code; the affected fields just keep their defaults.
    ''' </summary>
    Public Sub New(ByVal ISOCodeText As String)
        ' Trimming and upper-casing before the length test means surrounding spaces do not count
        ' toward the four characters. It also means lower-case letters such as "g" reach the "G"
        ' case.
        Me.txtCODE = ISOCodeText.Trim.ToUpper
        ' Only the length is checked. Any four characters, e.g. "ZZZZ", pass here, fall through
        ' every Select Case and leave the decoded fields Nothing. Shorter or longer input sets
        ' every display field to "N/A" and returns before slicing.
        If Not txtCODE.Trim.Length = 4 Then
            Me.TypeName = "N/A"
            Me.TypeCode = "N/A"
            Me.Description = "N/A"
            Me.height = "N/A"
            Me.width = "N/A"
            Me.length = "N/A"
            Me.LengthInFeet = "N/A"
            Me.HeightInFeet = "N/A"
            ' Assigning Nothing to a Boolean gives False in Visual Basic, so a rejected code
            ' reports no high cube.
            Me.isHighCube = Nothing
            ' Leaving early also skips the image step, so a rejected code never decodes any Base64
            ' data.
            Me.ContainerPicture = Nothing
            Exit Sub
        End If

        ' Left, Mid and Right are the one-based Visual Basic string functions. For "45G1" they
        ' give "4", "5", "G" and "1", and the earlier length check guarantees all four positions
        ' exist.
        lengthCode = Left(txtCODE, 1)
        heightcode = Mid(txtCODE, 2, 1)
        typeGroupCode = Mid(txtCODE, 3, 1)
        typeDetailCode = Right(txtCODE, 1)


        ' The first character picks the length in millimetres and, where the table has one, the
        ' length in feet. Characters absent from this list, such as "0", "I" or "J", leave both
        ' length and LengthInFeet Nothing.
        Select Case lengthCode
            Case "1"
                ' Code "1" gives 2991 mm and "10" ft. As text, "10" compares below "40", so these
                ' codes get the short images.
                length = "2991"
                LengthInFeet = "10"
            Case "2"
                length = "6068"
                LengthInFeet = "20"
            Case "3"
                length = "9125"
                LengthInFeet = "30"
            Case "4"
                ' Code "4" gives 12192 mm and "40" ft. "40" >= "40" is True, so this is the
                ' shortest length that takes the 40 images.
                length = "12192"
                LengthInFeet = "40"

            ' Codes "5", "6", "7" and "R" all give "unassigned" with an empty LengthInFeet. An
            ' empty string compares below "40", so the image step treats them like short
            ' containers.
            Case "5"
                length = "unassigned"
                LengthInFeet = ""
            Case "6"
                length = "unassigned"
                LengthInFeet = ""
            Case "7"
                length = "unassigned"
                LengthInFeet = ""

            ' Codes "8" and "9" fill the digit range above 40 ft: 10668 mm as "35" and 13716 mm as
            ' "45". Only "45" reaches the 40 images, because "35" compares below "40".
            Case "8"
                length = "10668"
                LengthInFeet = "35"
            ' Codes "9" and "L" give identical values, 13716 mm and "45" ft.
            Case "9"
                length = "13716"
                LengthInFeet = "45"
            ' Several letter codes have a millimetre length but an empty foot value, e.g. "A"
            ' 7150, "D" 7450, "E" 7820, "F" 8100, "K" 13600 and "P" 16154. All of them therefore
            ' get the short images, even the ones longer than 40 ft.
            Case "A"
                length = "7150"
                LengthInFeet = ""
            Case "B"
                length = "7315"
                LengthInFeet = "24"
            ' Code "C" gives "24'6". As text, '2' is below '4', so it compares below "40".
            Case "C"
                length = "7430"
                LengthInFeet = "24'6"
            Case "D"
                length = "7450"
                LengthInFeet = ""
            Case "E"
                length = "7820"
                LengthInFeet = ""
            Case "F"
                length = "8100"
                LengthInFeet = ""
            ' Codes "G", "H", "M" and "N" give 41, 43, 48 and 49 ft. Each starts with '4' and has
            ' a second digit of at least '0', so all of them compare at or above "40".
            Case "G"
                length = "12500"
                LengthInFeet = "41"
            Case "H"
                length = "13106"
                LengthInFeet = "43"
            Case "K"
                length = "13600"
                LengthInFeet = ""

            Case "L"
                length = "13716"
                LengthInFeet = "45"
            Case "M"
                length = "14630"
                LengthInFeet = "48"
            Case "N"
                length = "14935"
                LengthInFeet = "49"
            Case "P"
                length = "16154"
                LengthInFeet = ""
            Case "R"
                length = "unassigned"
                LengthInFeet = ""
        End Select

        ' The second character sets height, width, height in feet and the high-cube flag together.
        ' Digits use a width of 2438, letters C to F use the range "2438~2500", and letters L to P
        ' use 2500. Characters not listed leave height, width and HeightInFeet Nothing, and
        ' isHighCube False.
        Select Case heightcode
            ' Codes "0" and "1" decode identically: 2438 mm high and wide, "8" ft.
            Case "0"
                Me.height = "2438"
                Me.width = "2438"
                Me.HeightInFeet = "8"
                Me.isHighCube = False
            Case "1"
                Me.height = "2438"
                Me.width = "2438"
                Me.HeightInFeet = "8"
                Me.isHighCube = False
            ' Codes "2" and "3" decode identically: 2591 mm, "8'6", not high cube.
            Case "2"
                Me.height = "2591"
                Me.width = "2438"
                Me.HeightInFeet = "8'6"
                Me.isHighCube = False

            ' Each letter repeats a digit row's height with a different width. "C" and "L" match
            ' the 2591 mm rows, "D" and "M" match the 2743 mm row of "4", and "E", "N", "F" and
            ' "P" match the high-cube rows.
            Case "C"
                Me.height = "2591"
                Me.width = "2438~2500"
                Me.HeightInFeet = "8'6"
                Me.isHighCube = False

            Case "L"
                Me.height = "2591"
                Me.width = "2500"
                Me.HeightInFeet = "8'6"
                Me.isHighCube = False
            Case "3"
                Me.height = "2591"
                Me.width = "2438"
                Me.HeightInFeet = "8'6"
                Me.isHighCube = False

            ' Code "4" is the tallest row still flagged as not high cube: 2743 mm, "9".
            Case "4"
                Me.height = "2743"
                Me.width = "2438"
                Me.HeightInFeet = "9"
                Me.isHighCube = False
            Case "D"
                Me.height = "2743"
                Me.width = "2438~2500"
                Me.HeightInFeet = "9"
                Me.isHighCube = False

            Case "M"
                Me.height = "2743"
                Me.width = "2500"
                Me.HeightInFeet = "9"
                Me.isHighCube = False

            ' From here on isHighCube is True. Codes "5", "E" and "N" give exactly 2895 mm, shown
            ' as "9'6".
            Case "5"
                Me.height = "2895"
                Me.width = "2438"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True

            Case "E"
                Me.height = "2895"
                Me.width = "2438~2500"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True

            Case "N"
                Me.height = "2895"
                Me.width = "2500"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True
            ' Codes "6", "7", "F" and "P" store the bound ">2895" instead of a number, yet still
            ' show HeightInFeet "9'6" and are still flagged as high cube.
            Case "6"
                Me.height = ">2895"
                Me.width = "2438"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True

            Case "F"
                Me.height = ">2895"
                Me.width = "2438~2500"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True
            Case "P"
                Me.height = ">2895"
                Me.width = "2500"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True

            Case "7"
                Me.height = ">2895"
                Me.width = "2438"
                Me.HeightInFeet = "9'6"
                Me.isHighCube = True
            ' Code "8" gives the low height of 1295 mm, "4'3".
            Case "8"
                Me.height = "1295"
                Me.width = "2438"
                Me.HeightInFeet = "4'3"
                Me.isHighCube = False
            ' Code "9" stores the bound "=<1219" with "4" ft. Like "8", it is not high cube.
            Case "9"
                Me.height = "=<1219"
                Me.width = "2438"
                Me.HeightInFeet = "4"
                Me.isHighCube = False

        End Select

        ' The third character picks the type. Letters choose a named group that sets TypeName,
        ' TypeCode and a Description taken from the fourth character. Any other third character
        ' falls to Case Else, which sets only Description and TypeCode from the two-character key.
        Select Case typeGroupCode
            ' Groups G, V, B and S all map to TypeCode "DV". They therefore share the
            ' general-purpose images and differ only in TypeName and Description.
            Case "G"
                Me.TypeName = "General purpose container without ventilation"
                Me.TypeCode = "DV"
                ' Each inner Select covers only the digits 0 to 9. A letter as the fourth
                ' character leaves Description Nothing, while TypeName and TypeCode keep the
                ' values already set.
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Openings at one or both ends"
                    Case "1"
                        Me.Description = "Passive vents at upper part of cargo space"
                    Case "2"
                        Me.Description = "Opening(s) at one or both ends plus full openings on one or both sides"
                    Case "3"
                        Me.Description = "Opening(s) at one or both ends plus Partial openings on one or both sides"
                    Case "4"
                        Me.Description = "N/A"
                    Case "5"
                        Me.Description = "N/A"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' V repeats G's TypeCode but uses its own detail table. Only digits 0, 2 and 4 have a
            ' text; the other digits read "N/A".
            Case "V"
                Me.TypeName = "General purpose container with ventilation"
                Me.TypeCode = "DV"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Non-mechanical system, vents at lower and upper parts of cargo space"
                    Case "1"
                        Me.Description = "N/A"
                    Case "2"
                        Me.Description = "Mechanical ventilation system, located internally"
                    Case "3"
                        Me.Description = "N/A"
                    Case "4"
                        Me.Description = "Mechanical ventilation system, located externally"
                    Case "5"
                        Me.Description = "N/A"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' B describes dry bulk containers under "DV". Digits 3 to 6 pair a discharge type with
            ' a test pressure of 150 or 265 kPa.
            Case "B"
                Me.TypeName = "Dry bulk container"
                Me.TypeCode = "DV"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Closed"
                    Case "1"
                        Me.Description = "Airtight"
                    Case "2"
                        Me.Description = "N/A"
                    Case "3"
                        Me.Description = "Horizontal discharge, test pressure 150 kPa"
                    Case "4"
                        Me.Description = "Horizontal discharge, test pressure 265 kPa"
                    Case "5"
                        Me.Description = "Tipping discharge, test pressure 150 kPa"
                    Case "6"
                        Me.Description = "Tipping discharge, test pressure 265 kPa"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' S covers named-cargo carriers, also under "DV"; only digits 0 to 2 have a text.
            Case "S"
                Me.TypeName = "Named cargo container"
                Me.TypeCode = "DV"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Livestock carrier"
                    Case "1"
                        Me.Description = "Automobile carrier"
                    Case "2"
                        Me.Description = "Live fish carrier"
                    Case "3"
                        Me.Description = "N/A"
                    Case "4"
                        Me.Description = "N/A"
                    Case "5"
                        Me.Description = "N/A"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' R and H set the same TypeName, "Reefer/thermal container", and the same TypeCode,
            ' "RF"; only their detail tables differ.
            Case "R"
                Me.TypeName = "Reefer/thermal container"
                Me.TypeCode = "RF"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Mechanically refrigerated"
                    Case "1"
                        Me.Description = "Mechanically refrigerated and heated"
                    Case "2"
                        Me.Description = "Mechnically refrigerated"
                    Case "3"
                        Me.Description = "Mechanically refrigerated and heated"
                    Case "4"
                        Me.Description = "N/A"
                    Case "5"
                        Me.Description = "N/A"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' Under H, digits 0, 2, 5 and 6 quote a heat-transfer coefficient of 0.4 or 0.7, and
            ' digit 1 quotes none.
            Case "H"
                Me.TypeName = "Reefer/thermal container"
                Me.TypeCode = "RF"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Refrigerated and/or heated with removable equipment located externally; heat transfer coefficient K=0.4 W/(m2.K)"
                    Case "1"
                        Me.Description = "Refrigerated and/or heated with removable equipment located internally"
                    Case "2"
                        Me.Description = "Refrigerated and/or heated with removable equipment located externally; heat transfer coefficient K=0.7 W/(m2.K)"
                    Case "3"
                        Me.Description = "N/A"
                    Case "4"
                        Me.Description = "N/A"
                    Case "5"
                        Me.Description = "Insulated; heat transfer coefficient K=0.4 W/(m2.K)"
                    Case "6"
                        Me.Description = "Insulated; heat transfer coefficient K=0.7 W/(m2.K)"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' U gives TypeCode "OT". Digits 0 to 5 describe the door and roof openings, and 6 to 9
            ' read "N/A".
            Case "U"
                Me.TypeName = "Open-top container"
                Me.TypeCode = "OT"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Opening(s) at one or both ends"
                    Case "1"
                        Me.Description = "Opening(s) at one or both ends, plus removable top member(s) in end frame (s)"
                    Case "2"
                        Me.Description = "Opening(s) at one of both ends, plus opening(s) on one or both sides"
                    Case "3"
                        Me.Description = "Opening(s) at one or both ends, plus opening(s) on one or both sides plus removable top member(s) in end frame (s)"
                    Case "4"
                        Me.Description = "Opening(s) at one or both ends, plus partial opening on one side and full opening on the other side"
                    Case "5"
                        Me.Description = "Complete, fixed side and end walls (no doors)"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' P gives TypeCode "FL". Digits 0 to 5 describe the end structure, and 6 to 9 read
            ' "N/A".
            Case "P"
                Me.TypeName = "Platform (container)"
                Me.TypeCode = "FL"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Platform (container)"
                    Case "1"
                        Me.Description = "Two complete and fixed ends"
                    Case "2"
                        Me.Description = "Fixed posts, either free-standing or with removable top member"
                    Case "3"
                        Me.Description = "Folding complete end structure"
                    Case "4"
                        Me.Description = "Folding posts, either free-standing or with removable top member"
                    Case "5"
                        Me.Description = "Open top, open ends (skeletal)"
                    Case "6"
                        Me.Description = "N/A"
                    Case "7"
                        Me.Description = "N/A"
                    Case "8"
                        Me.Description = "N/A"
                    Case "9"
                        Me.Description = "N/A"
                End Select
            ' T gives TypeCode "TK", and every digit from 0 to 9 has a pressure text. Digits 1 and
            ' 3 both read 150 kPa, and 2 and 4 both read 265 kPa, so Description alone cannot tell
            ' those codes apart.
            Case "T"
                Me.TypeName = "Tank container"
                Me.TypeCode = "TK"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "Minimum pressure 45 kPa"
                    Case "1"
                        Me.Description = "Minimum pressure 150 kPa"
                    Case "2"
                        Me.Description = "Minimum pressure 265 kPa"
                    Case "3"
                        Me.Description = "Minimum pressure 150 kPa"
                    Case "4"
                        Me.Description = "Minimum pressure 265 kPa"
                    Case "5"
                        Me.Description = "Minimum pressure 400 kPa"
                    Case "6"
                        Me.Description = "Minimum pressure 600 kPa"
                    Case "7"
                        Me.Description = "Minimum pressure 910 kPa"
                    Case "8"
                        Me.Description = "Minimum pressure 2200 kPa"
                    Case "9"
                        Me.Description = "Minimum pressure to be decided"
                End Select
            ' A gives TypeCode "AS", which has no image pair of its own, so the image step uses
            ' the general-purpose images. Both inner branches assign "N/A", so any fourth
            ' character, letters included, ends with that Description.
            Case "A"
                Me.TypeName = "Air/Surface container"
                Me.TypeCode = "AS"
                Select Case typeDetailCode
                    Case "0"
                        Me.Description = "N/A"
                    Case Else
                        Me.Description = "N/A"
                        Exit Select
                End Select

            ' Handles every third character that is not one of the listed letters. The key joins
            ' the third and fourth characters, e.g. "2210" gives "10". TypeName is never set on
            ' this path. Keys with a letter, or absent from the list such as "39", leave
            ' Description and TypeCode Nothing.
            Case Else
                Select Case typeGroupCode & typeDetailCode
                    ' Keys 00 to 09 give "DV" for general-purpose containers. Some descriptions
                    ' start with a tag such as "DV" and others do not. Only TypeCode is read
                    ' afterwards, so that text affects display only.
                    Case "00"
                        Me.Description = "DV General purpose containers, Opening(s) at one or both ends "
                        Me.TypeCode = "DV"
                    Case "01"
                        Me.Description = "DV General purpose containers, Opening(s) at one or both ends, plus 'full' opening(s) on one or both sides"
                        Me.TypeCode = "DV"
                    Case "02"
                        Me.Description = "DV General purpose containers, Opening(s) at one or both ends, plus 'partial' opening(s) on one or both sides"
                        Me.TypeCode = "DV"
                    Case "03"
                        Me.Description = "DV General purpose containers, Opening(s) at one or both ends, plus opening roof "
                        Me.TypeCode = "DV"
                    Case "04"
                        Me.Description = "DV General purpose containers, Opening(s) at one or both ends, plus opening roof and opening(s) at one or both sides"
                        Me.TypeCode = "DV"
                    Case "05"
                        Me.Description = "DV General purpose containers, Spare "
                        Me.TypeCode = "DV"
                    Case "06"
                        Me.Description = "General purpose containers, Spare "
                        Me.TypeCode = "DV"
                    Case "07"
                        Me.Description = "General purpose containers, Spare "
                        Me.TypeCode = "DV"

                    Case "08"
                        Me.Description = "General purpose containers, Spare "
                        Me.TypeCode = "DV"
                    Case "09"
                        Me.Description = "General purpose containers, Spare "
                        Me.TypeCode = "DV"

                    ' Keys 10 to 19 also give "DV", though some descriptions start with "VE". Keys
                    ' 10 and 11 differ only in the vent-area limit of 25 cm2 per metre of nominal
                    ' length.
                    Case "10"
                        Me.Description = "DV Closed containers vented, Passive vents at upper part of cargo space. Total vent cross-section area < 25cm2/m of nominal length"
                        Me.TypeCode = "DV"
                    Case "11"
                        Me.Description = "DV Closed containers vented, Passive vents at upper part of cargo space. Total vent cross-section area >= 25cm2/m of nominal length "
                        Me.TypeCode = "DV"
                    Case "12"
                        Me.Description = "VE Closed containers vented, Vented, Spare "
                        Me.TypeCode = "DV"
                    Case "13"
                        Me.Description = "VE Closed containers Ventilated, Non mechanical system, vents at lower and upper parts of cargo space "
                        Me.TypeCode = "DV"
                    Case "14"
                        Me.Description = "DV Closed containers Ventilated, Spare "
                        Me.TypeCode = "DV"
                    Case "15"
                        Me.Description = "DV Closed containers Ventilated, Mechanical ventilation system, located internally "
                        Me.TypeCode = "DV"
                    Case "16"
                        Me.Description = "DV Closed containers Ventilated, Spare "
                        Me.TypeCode = "DV"

                    Case "17"
                        Me.Description = "Closed containers Ventilated, Mechanical ventilation system, located externally "
                        Me.TypeCode = "DV"
                    Case "18"
                        Me.Description = "DV Closed containers Ventilated, Spare "
                        Me.TypeCode = "DV"
                    Case "19"
                        Me.Description = "DV Closed containers Ventilated, Spare "
                        Me.TypeCode = "DV"

                    ' Keys 20 to 24 are box-type dry bulk and 25 to 29 named cargo; all of them
                    ' stay under "DV".
                    Case "20"
                        Me.Description = "I* Dry bulk containers, Non-pressurized, Box type, Closed "
                        Me.TypeCode = "DV"
                    Case "21"
                        Me.Description = "I* Dry bulk containers, Non-pressurized, Box type, Vented "
                        Me.TypeCode = "DV"
                    Case "22"
                        Me.Description = "I* Dry bulk containers, Non-pressurized, Box type, Ventilated "
                        Me.TypeCode = "DV"
                    Case "23"
                        Me.Description = "Dry bulk containers, Non-pressurized, Box type, Airtight "
                        Me.TypeCode = "DV"
                    Case "24"
                        Me.Description = "Dry bulk containers, Non-pressurized, Box type, Spare "
                        Me.TypeCode = "DV"

                    Case "25"
                        Me.Description = "Named cargo containers, Livestock carrier "
                        Me.TypeCode = "DV"
                    Case "26"
                        Me.Description = "Named cargo containers, Automobile carrier "
                        Me.TypeCode = "DV"
                    Case "27"
                        Me.Description = "Named cargo containers, Spare "
                        Me.TypeCode = "DV"
                    Case "28"
                        Me.Description = "Named cargo containers, Spare "
                        Me.TypeCode = "DV"
                    Case "29"
                        Me.Description = "Named cargo containers, Spare "
                        Me.TypeCode = "DV"

                    ' Keys 30 to 38 give "RF". There is no "39" row, so a code ending in "39"
                    ' keeps Description and TypeCode Nothing and gets the general-purpose image.
                    Case "30"
                        Me.Description = "R* Thermal containers, Refrigerated, Expendable refrigant "
                        Me.TypeCode = "RF"
                    Case "31"
                        Me.Description = "R* Thermal containers, Mechanically refrigerated "
                        Me.TypeCode = "RF"
                    Case "32"
                        Me.Description = "R* Thermal containers, Refrigerated and heated "
                        Me.TypeCode = "RF"
                    Case "33"
                        Me.Description = "Thermal containers, Heated "
                        Me.TypeCode = "RF"
                    Case "34"
                        Me.Description = "Thermal containers, Heated "
                        Me.TypeCode = "RF"
                    Case "35"
                        Me.Description = "Thermal containers, Heated "
                        Me.TypeCode = "RF"
                    Case "36"
                        Me.Description = "Thermal containers, Self powered mechanically refrigerated "
                        Me.TypeCode = "RF"
                    Case "37"
                        Me.Description = "R* Thermal containers, Self powered refrigerated and heated "
                        Me.TypeCode = "RF"
                    Case "38"
                        Me.Description = "Thermal containers, Self powered heated "
                        Me.TypeCode = "RF"

                    ' Keys 40 to 49 are the remaining thermal variants, all "RF". Keys 40 and 42
                    ' share the same description text.
                    Case "40"
                        Me.Description = "I* Thermal containers, Refrigerated and/or heated with removable equipment located externally"
                        Me.TypeCode = "RF"
                    Case "41"
                        Me.Description = "I* Thermal containers, Refrigerated and/or heated with removable equipment located internally "
                        Me.TypeCode = "RF"
                    Case "42"
                        Me.Description = "I* Thermal containers, Refrigerated and/or heated with removable equipment located externally"
                        Me.TypeCode = "RF"
                    Case "43"
                        Me.Description = "Thermal containers, Refrigerated and/or heated with removable equipment, Spare "
                        Me.TypeCode = "RF"
                    Case "44"
                        Me.Description = "Thermal containers, Refrigerated and/or heated with removable equipment, Spare "
                        Me.TypeCode = "RF"
                    Case "45"
                        Me.Description = "Thermal containers, Insulated "
                        Me.TypeCode = "RF"
                    Case "46"
                        Me.Description = "Thermal containers, Insulated "
                        Me.TypeCode = "RF"
                    Case "47"
                        Me.Description = "Thermal containers, Insulated, Spare "
                        Me.TypeCode = "RF"
                    Case "48"
                        Me.Description = "Thermal containers, Insulated, Spare "
                        Me.TypeCode = "RF"
                    Case "49"
                        Me.Description = "Thermal containers, Insulated, Spare "
                        Me.TypeCode = "RF"

                    ' Keys 50 to 59 give "OT", so these codes show the single open-top image
                    ' whatever their length.
                    Case "50"
                        Me.Description = "OT Open top containers, Opening(s) at one or both ends "
                        Me.TypeCode = "OT"
                    Case "51"
                        Me.Description = "OT Open top containers, Opening(s) at one or both ends plus removable top member(s) in end frame(s) "
                        Me.TypeCode = "OT"
                    Case "52"
                        Me.Description = "OT Open top containers, Opening(s) at one or both ends plus opening(s) on one or both sides "
                        Me.TypeCode = "OT"
                    Case "53"
                        Me.Description = "OT Open top containers, Opening(s) at one or both ends plus opening(s) on one or both sides plus removable top member(s) in end frame(s) "
                        Me.TypeCode = "OT"
                    Case "54"
                        Me.Description = "OT Open top containers, Opening(s) at one or both ends plus 'partial' opening on one side and 'full' opening on the other side "
                        Me.TypeCode = "OT"
                    Case "55"
                        Me.Description = "OT Open top containers, Spare "
                        Me.TypeCode = "OT"
                    Case "56"
                        Me.Description = "Open top containers, Spare "
                        Me.TypeCode = "OT"
                    Case "57"
                        Me.Description = "Open top containers, Spare "
                        Me.TypeCode = "OT"
                    Case "58"
                        Me.Description = "Open top containers, Spare "
                        Me.TypeCode = "OT"
                    Case "59"
                        Me.Description = "HT Open top containers, Spare "
                        Me.TypeCode = "OT"

                    ' Keys 60 to 69 give "FL" for platform-based containers, including the rows
                    ' whose descriptions start with "OS".
                    Case "60"
                        Me.Description = "FB Platform (container) "
                        Me.TypeCode = "FL"
                    Case "61"
                        Me.Description = "FL Platform based containers with incomplete superstructure with complete and fixed ends "
                        Me.TypeCode = "FL"
                    Case "62"
                        Me.Description = "FL Platform based containers with incomplete superstructure with fixed free-standing posts "
                        Me.TypeCode = "FL"
                    Case "63"
                        Me.Description = "FL Platform based containers with incomplete superstructure with folding complete end structure"
                        Me.TypeCode = "FL"
                    Case "64"
                        Me.Description = "FL Platform based containers with incomplete superstructure with folding free-standing posts "
                        Me.TypeCode = "FL"
                    Case "65"
                        Me.Description = "OS Platform based containers with complete superstructure with roof "
                        Me.TypeCode = "FL"
                    Case "66"
                        Me.Description = "OS Platform based containers with complete superstructure with open top "
                        Me.TypeCode = "FL"
                    Case "67"
                        Me.Description = "OS Platform based containers with complete superstructure with open top, open ends (skeletal) "
                        Me.TypeCode = "FL"
                    Case "68"
                        Me.Description = "Platform based containers with complete superstructure, Spare "
                        Me.TypeCode = "FL"
                    Case "69"
                        Me.Description = "Platform based containers with complete superstructure, Spare "
                        Me.TypeCode = "FL"

                    ' Keys 70 to 79 give "TK". The test pressure rises from 45 kPa to 2200 kPa,
                    ' and key 79 is unassigned.
                    Case "70"
                        Me.Description = "T* Tank containers, Non dangerous liquids, test pressure 45 kPa "
                        Me.TypeCode = "TK"
                    Case "71"
                        Me.Description = "T* Tank containers, Non dangerous liquids, test pressure 150 kPa "
                        Me.TypeCode = "TK"
                    Case "72"
                        Me.Description = "T* Tank containers, Non dangerous liquids, test pressure 265 kPa "
                        Me.TypeCode = "TK"
                    Case "73"
                        Me.Description = "T* Tank containers, Dangerous liquids, test pressure 150 kPa "
                        Me.TypeCode = "TK"
                    Case "74"
                        Me.Description = "T* Tank containers, Dangerous liquids, test pressure 265 kPa "
                        Me.TypeCode = "TK"
                    Case "75"
                        Me.Description = "T* Tank containers, Dangerous liquids, test pressure 400 kPa "
                        Me.TypeCode = "TK"
                    Case "76"
                        Me.Description = "T* Tank containers, Dangerous liquids, test pressure 600 kPa "
                        Me.TypeCode = "TK"
                    Case "77"
                        Me.Description = "T* Tank containers, Dangerous gases, test pressure 1050 kPa "
                        Me.TypeCode = "TK"
                    Case "78"
                        Me.Description = "T* Tank containers, Dangerous gases, test pressure 2200 kPa "
                        Me.TypeCode = "TK"
                    Case "79"
                        Me.Description = "T* Tank containers, Dangerous gases, test pressure unassigned "
                        Me.TypeCode = "TK"
                    ' Keys 80 to 89 return to "DV" for hopper and pressurized dry bulk, so they
                    ' share the general-purpose images with keys 00 to 29.
                    Case "80"
                        Me.Description = "BK Dry Bulk container, Non pressurized, hopper type, Closed "
                        Me.TypeCode = "DV"
                    Case "81"
                        Me.Description = "BK Dry Bulk container, Non pressurized, hopper type, Vented "
                        Me.TypeCode = "DV"
                    Case "82"
                        Me.Description = "BK Dry Bulk container, Non pressurized, hopper type, Ventilated "
                        Me.TypeCode = "DV"
                    Case "83"
                        Me.Description = "Dry Bulk container, Non pressurized, hopper type, Airtight "
                        Me.TypeCode = "DV"
                    Case "84"
                        Me.Description = "Dry Bulk container, Non pressurized, hopper type, Spare "
                        Me.TypeCode = "DV"

                    ' Keys 85 to 88 repeat the discharge and pressure pairs of letter group B,
                    ' digits 3 to 6.
                    Case "85"
                        Me.Description = "Dry Bulk container, Pressurized, Horizontal discharge, test pressure 150 kPa "
                        Me.TypeCode = "DV"
                    Case "86"
                        Me.Description = "Dry Bulk container, Pressurized, Horizontal discharge, test pressure 265 kPa "
                        Me.TypeCode = "DV"
                    Case "87"
                        Me.Description = "Dry Bulk container, Pressurized, Tipping discharge, test pressure 150 kPa"
                        Me.TypeCode = "DV"
                    Case "88"
                        Me.Description = "Dry Bulk container, Pressurized, Tipping discharge, test pressure 265 kPa"
                        Me.TypeCode = "DV"
                    Case "89"
                        Me.Description = "Dry Bulk container, Pressurized, Spare "
                        Me.TypeCode = "DV"
                    ' Keys 90 to 99 give "AS". The image step has no "AS" case, so these codes
                    ' fall to its general-purpose branch.
                    Case "90"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "91"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "92"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "93"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "94"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "95"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "96"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "97"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "98"
                        Me.Description = "Air/surface containers, Spare "
                        Me.TypeCode = "AS"
                    Case "99"
                        Me.Description = "CO Air/surface containers, Spare "
                        Me.TypeCode = "AS"

                End Select

        End Select


        ' Runs after both lookups so that it can read TypeCode and LengthInFeet. Each branch turns
        ' one Base64 constant into bytes with Convert.FromBase64String, then ImageConverter turns
        ' the bytes into an image, which is cast to Bitmap. "AS" and Nothing reach Case Else.
        Select Case TypeCode
            Case "DV"
                ' The comparison is on text, character by character. "45" >= "40" is True because
                ' '5' > '0'. "10", "20", "24'6", "" and Nothing (treated as empty) are all False.
                ' So only length rows of 40 ft and above take the 40 image.
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(GEN40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(GEN20_PICTURE)), Bitmap)
                End If
            ' RF codes at or above "40", such as "45R1", take the 40 reefer image; "22R1" takes
            ' the 20 one.
            Case "RF"
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(REF40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(REF20_PICTURE)), Bitmap)
                End If
            ' Both OT branches produce the same picture, because OT20_PICTURE is defined as
            ' OT40_PICTURE.
            Case "OT"
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(OT40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(OT20_PICTURE)), Bitmap)
                End If


            ' FL codes use the same length test as the other families, e.g. "42P1" takes the 40
            ' platform image and "22P1" the 20 one.
            Case "FL"
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(FL40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(FL20_PICTURE)), Bitmap)
                End If
            ' TK codes choose between two tank images. Length codes with an empty foot value, such
            ' as "A", always get the 20 image.
            Case "TK"
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(TK40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(TK20_PICTURE)), Bitmap)
                End If
            ' Reached for "AS" and for codes whose type lookup matched nothing, e.g. "2239". These
            ' get the same general-purpose pair as "DV".
            Case Else
                If LengthInFeet >= "40" Then
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(GEN40_PICTURE)), Bitmap)
                Else
                    ContainerPicture = CType(New System.Drawing.ImageConverter().ConvertFrom(System.Convert.FromBase64String(GEN20_PICTURE)), Bitmap)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Base64 text for the general-purpose image at 40 ft and above, also used by "AS" and by
    ''' unmatched types. A new Bitmap is decoded from it on every construction that selects it.
    ''' </summary>
    Private Const GEN40_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAA3AIMDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3Jn7BSSPSgvwMgrXC+J/iJHoGrSaclmZJUALO0mBggEcfj+lYUnxQuLhf3Qtov95Gb+dOVSMdzqo4KrW1hb5tL/gnq28DuTQH9jXkzeN9WnA238S5/uIv+Gapy6/qsuTJqdwBntOyj9DWTxEV0PQhkVeWspo9laQLyaq3Gs6ba5+0X1vH7NIBXist+Zn/AHty7nvvkLZ/Oq322JZNuxwM4GBxmpeI7I6I5FFfHUPZX8X6Gi7vt6HHZUZv5Cs+Xx7owYFBcufaLH8yK8na/Iztj4D7OTjmoZLqczgRugG4qe/Sl7eXQ1jk+EW8mz1CX4hwBsJYTMPV5AufyBrPuviDfscW9pbxD/b3Of6V58XmlEY81gWQsdu0D+VQBmMahpZWzGWyzd6l1Zvqbxy7BR+xf1Z3U3jrWHXKzwxerLF/jmqafEHUIZBv1SIs38LovP4YrjnhjRdyJkmNTluvJFTpH+8jO0AZfgYFLnlvc1+rYdaKkjtR8T72JPnignGAcxxOOPzxV63+KcQZftWluq5ALxSZx+Bwa89LFYwFJX92o/WmXOcyL6yZPHtVRqyva5x4jAUHBy5UvT5n0WGVgCO/SnrywqGMfIPYVKv3hXWfLokyfeiiigZ8/fEshvG98cdI4x/46K5I4CL/ALprq/iPg+NtQ5/hT/0EVyjEFV5I+U1lLc9CnsKkkiRRmNyrBsg+h/Gt6Gd55IJrhyZpCxdvWsAnMUZA5Brbs23i1LdRu/nWFR6HqZf/ABPkvzQ4FdsQ3HBmp2Rz1/4+PWkUhlgwM/vjzS7vlBxx9orM9RdP67EbsoQ8kA3S8Z96dvAkHP8AG38qTcM9Mf6V0H1pUKgjkcM/v2oC+q9f1EQgvDyeIX6H3po24HzdYTT0x50Q7/Z2PSmcBQDgnyT2oQ3t/XkFwQI2Xf1iQZ/EU9MApsbJw5PFJNtKnJBPlx9vcUo5MYUZOHoWwPSTfp+YzOSADj92pPvyakmywfoP3n9KYqk5bt5aj9ac4HmL2Jm9famt0Y4n+C/T/M+iUI2Ae1P4J61GrZ6L0qQfSu8+LWw/P0opm6igZ8/fEVv+K11Lj+5/6CK5cgFQcfwmur+ItvNF4tvpp0dIpSPLdlIBGAOvTtXKbDtG1gwx0FZS3O+m9Bo+WFM881t2OCLbjs39axMSbQCvFbGnFhFatgDh/wCZrGotD1Muf7z7vzRPCfkt8KP9caACyAKOs/rRA4XyCSoAkJPtUcdzCAimZQ3nZKg5P5VnY9JTUbczt/wyJMAFM4/4+v60ij5jhf7/AF+lSpaarcKottOupcTFx+7YA88ckVdt/CfiScjNvDbZJ/1soOM/TNXGnJ7HNUx1CDV5f1oZiHE0fc/Zm7+9NfYqAs2D5Ock11tr8PZpMG81Vyduzbbx4469Tn+Va9t8NNLDK7W9zcHP/LaXj9MVosPJ7nJUziktIq55tcXNspbMq/dQcexBqe2+03DIbGwurk7W+5G2Oe/SvZbHwlZ2WDb2NrAR0IQFvzrWj0pAPnkY+wxVqglucs83qyfupL/hzxS28N+JLo4/s9bZcKN08gHA74Fbdj8P7x545L7UkIV95ihjJz/wIkfyr1hLGBAP3YPueanVQvCqo+gFUqcUcVTG4iorSloUIbm8OP3AOevy4q20l2IiUhiMnGFZ8A8884PbPap/wFOHNWcqAZIG5Uz35opfwop2AiIimVgy7gxOQQD7Vzt74E8K3pZpNJjjZv44SY+fXCkD9KKKLISk1sYc/wAJtDaZWjvL1AP+WTlXU/oD+tMX4W2kcm3+0Z1jyfLjRFUKPrzRRUuKbtY3p16kXdMsRfDnSYM5s2unUYLPMefwyBWhb6Ra6fMI4NNSFmOMxomT9TmiirjFLoc9atUbs2bMOmW7KDIWGe2B/wDXqc2VpG4BiZifU5oop7EllYoYl+WMKPYU8gHjk0UVLKUU9xcLjnNJlD0BoooKFwvvRtAPSiigAwvqaXAoooANtFFFAH//2Q=="

    ''' <summary>
    ''' General-purpose image for lengths below "40" as text, including empty and Nothing lengths.
    ''' </summary>
    Private Const GEN20_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAAuAFMDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD2/ecCmFmA5zx14rG8TzXFvok8kDlZAy4IPvXEDWr4cswYdOea25Xa6OSriYwlZo9Na6SMfO4FQf2pbr1kH868/XXJgPmTj1A60S67cNgQ2ylC20MzY5/L3rCTqrojP61FndvrMA5ViR6Yqu+vRk4VCfxrhDfapI8qGaGLYucqmf51WaW+kjgeS9k3M+CEUKMZqG6r6oh4k9HXXoRwykE0xvEOmxPmWZUP+0a84kj3G5V5ZnVQMBpDxTY7aESWmI1ztPOPatIuS3ZH1qR63Zaha6jbie0nWWPONy9MirQOOhrmPA4A0NiAFzO/T6102a1PSpS5oJhuHqaKOfUUUFmB4tyPD8xB53r/ADrz4due9d94uO3QZcDP7xcnPvXnowcEHvWsNjx8W/3hITwOh5p0Z+VCB1m/oKi7D60+PAWPHOZSf0FRW+E5olnd+/uSOPkqAvmC2H+2P50/rNdH/ZqE/wCptef4x/OudIcmPbJe79MD+tIp/e2g6fJn9KZIQpuzn0/rSIc3FqP+mZ/lVILnf+Ch/wASDP8A02k/nXSY46VzfgvA0BcNyZZP/QjXRZ960Pbofw0Oz7UU2ikamH4nt57rR3ito/MfzFJAPQCuCl067gx5ttKrZzypr1jaoJ4HPrSFFOcqDnrxWkZ2OKthfaSvc8hKEKOoOaVMKsWDgeY39K9Sm0fTrkky2UDE99gz+dV08O6SrEizTJ75J/rROSkjn+pTT3POhzLc4DNuGFwM5pptrlkhVYWBQ5+YgCvSzoVgOBEQPY0n9g2QbJVj+NSow6miwL6s81NjduJcmNPMIyApJ/Onpodzc7eLiUqNo2AjH5V6dHpdlF923TPuM1ZCLjAGAPSq5orZG0cLBHnlr4W1XA8uNogO7Ptro7DRNWtgN2sOB/d27/8A0Kuh4FOIFDqM3ULEKpMqgNOWPrtUZ/Sip8UVmaH/2Q=="

    ''' <summary>
    ''' Image for "RF" codes whose LengthInFeet compares at or above "40".
    ''' </summary>
    Private Const REF40_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAA3AIMDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3MH94/P8AEaUn3qpfXsVhazXNw2yJG+Zj2ycVyzfEPS3bZa/vPmx++lEWfz5/QVd0lqaU6U6jtFXOz3UbsVy6eJ5rj/j2gt5F4IK3Bb+S0kuraozlo2tlAHI8pjj/AMeqeZG6wVbqkvn/AJHVbhimbwCSDn2FcpLql70kv1TjJwFT+lZk+q2pIe51cvtB4+04H5A81PtEWsvqPdo74yZGfugf3hUE1/aRna9xb7vQyDP5V55J4i0aI8XCyvjkIhb9cVWbxbbAHydPu5APRAB+eaPao2jlbfX8D0ZtasUB/fhv91SarN4hty52RTkeu0AH8zmvPW8S3r7jFpJAXk+bKBj8KbJrOsYf93ZxbSOuW6/jUOtY6YZTF73PQW8Qr0W1Yn/afH8garv4gm5KwxAehJP+FefSXeqyE51BUw4T93GP65qBoZ5nHnahcnLMMeZt6fSpdZnRHKaa6fiekp4kkjBaW3iP+7KR/MUxvG2lp/rSyD1BRv65/SvMzptqASybz5ZO5mJOc1ZjtoI5xthQfOO3saPbsp5NSZ63pmq2mq2i3NpIZIWO3JBGD6EGtAdK5D4fqP8AhHpWAHz3cjcfgP6V1oNdCd0mfN1YKFSUFsmOyfeiiimQcr4+YjwVqnGen/oYrlvFF/q8EEkrWdpcW0cqqFa3EjEZwQSc4P4V0/jw/wDFGaljOSyAfXzVqpbaba69bvbxzvFIJMXTqOWbqvJrehyq7lsTWlJQio93+SOL0+78M6xcOk1g1m4HIRWRgc88biCPwFWXt1k1KfRo7m5axjRJEZnbfyu7GfTk9q15vB99Fcu9reo7oXx5q4zn8+tZFsrx+JrwSEBkt0UgdjsFRiowVO8dz0soqTq1nGburN28yNNCsm+zNKrysZcHe5Ixx2qUafaJEwFvGMS4Hy9KsxMdtr0/1p/mKaXJiOCP9d2rzD6aMbP+u5HMkafadqAAMB0+tLKcG6B44UCiZjtuTnJLgc/jTJWYtcZxwRj9aTNUv6+4Jdv74/7oouMZnz08wCmuzAy5x99R1+tJOzF5gdv+uHf60DW40sCxHfzhUKnLLzkZc5zTlYkjHQzE/pUfzEAAcYY0jVIex+Rs9oh/Onqf3+ef9Yc/lUY3cgjqEp8ZYSE7c/M56e1Ansd74DiEfhW3OMb5ZW/NzXT+1YHgwbfCdgO5VifxY1v8+leivhR8JXd60/V/mOz9KKZuooMjlPH5A8E6hyFy6DP/AG1WuM1KbULiziOlSLGS5jlQ5AZs9Tjk4HpXa+OkEvg29CjOGV+uOBIDXD2mqWcyqkMsYJcuAz4yTXXh1FpqT7EVpTjBOC7p/Oxh/wDCY6rYXMkVw82YyA218r7cGtnTrhrrXLu4c/NJbIx+pQGub1bQdSnv7q88oSwFtwZXDdsfWt3QlSHUL2I5ASELwOny1njlJU9drno5HyuvJr+V/mjXjPFmOn7w9/eoxjyk9DP/AIU+MgC0z6k/qarG4giSMvKigTbuvTpXkM+sitf68x8udk3XmUcimT5L3HoWH9arNqEJVggkl3SZGxCaSS5mkZxFakbmBy7YxVKEpbImdanS+OSRacEFwMHMq8fnTZCWZskcz9qqSR3suczRxgndhFyc/Ummx6VLMSN1xMSckAkjP0FbLC1GcNXN8LB739BWuLeHDSTRqN7H71Vv7Qh2Dylkl+Uj92mepras/Bt7Of3VikffLgL/ADrZt/AF0x/0i8iQeiAsf6VosIl8Ujinnzf8OH3nFm9uCcx2wUfLzIwB49hmoRLfktunjRTniOPnnryf8K9Ss/AemwndcPJP7Fto/Stq20HTLPmCxgDf3iu4/ma1VGjHZXOCrmuMnpe3oec6LrPiS3jjttPheSCMbUj8jKj8cf1rtdOvfFEpX7Vploi9y0204+g3V0AUD5QAB6CnAVcpJ7I89XvdgASAWCg98Gil/CiosUV9u6PaPU9frWVqPhjRNUAW606FmzkOg2Nn6rg0UUDTcdUzEm+HGnAE2l9fWrEY4cOv5Ef1qtD4Bu7RnNvqwMknEjtF94Y+pxRRSaTVnsbU8TVpy54vX5DJPAt7kE3BnA7GTA/DgVCfCc8LrH9liBJwMsG/U0UUR5Y7JCrYvEVFaU3Y0bfwfMQPMlhjJ9Bk/wAqvx+D7SMgTSyvn+6ABRRWjnI5FFPU0rfw/pluBttUcju/zGtFYUjXCRoqjsowKKKltsuKVh+0Y6CkAB7UUUih4UUpXHGKKKADApcUUUAG2iiigD//2Q=="

    ''' <summary>
    ''' Image for "RF" codes with shorter, empty or Nothing lengths.
    ''' </summary>
    Private Const REF20_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAAuAFYDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3LI9KaxrA8RavqGnvBBp1slxNKrNtZguACM9frXMT6z4rlbY2nTjjOI5Y/wChzXVCi5K5z1cQoO1mehtIwHDKPqaoza1ZQEiW4iU+gJb+Qrza4vNZLf6TpOo4JxnAf+RqDz5ZQWhClPV2xyOvFbxwqa1ZxTxk47I9Dm8WacnETPIR6KV/nWfN4x5zHZDHq0v/ANauI2XDtlrjA9EQD+eaVrcMMOzsPQuf/wBVarD0kc8sXVZ1knjdovvwwKPTJz/OhfH28/LZysP9n5R+tcssccY+SNR9AKXOR3p+ypdiVia3c9I0LXE1pJH+zmKSIgEFt3WtnNcR4GOLq+HYrGf1au379K4asVGdkethZudNNjqKQUVkdJyfirYbuxyHBYSplTjPyg8H8K43VtEuYrxJrKS5t5liIfanmFT1wT0Irr/GBZbbTpASv74gkdsxtXPz+LLzTEjhjt5J3IwZtu7zBj/IrrhK0EjlcG5yfYo6fd6haII57mZ8EcmLbnPr6VWtRg3CEfduJB+uf60v/CfxtuSSHHY/IePb60yEFbq+GST9oY4PuAa6INNWucWKi1FNonIGc+lA9OKbg5ySRSPx9a0ZwC84/GjJweaZgjkmhgAuTxUsZ1HglwNUukz96EH8m/8Ar13fGMZrzjwfdxx62cyKQYWBAOSORXoC3tsePMH4iuHEfGexgv4RZBBFFMSVHHyHIorA7TlvGXy6LayvnbHcRkn0zx/WuPiliCRIkgYKCASa9TuLCC+tWtrqNZYm6qwyDXOyfDvw07BvsTRk/wDPORh+mcV0U6yjGzRzVKcnK6PJLzQbyS7uJllhaMyMyr5g7+1blvhbu7CnIBQ9fVef5V2p+G+g7T5UuoRj2umP86mt/h9oq4DvdTYI4kcDOOmcAZ/GtViII56tGdRWZw8l1Ahw0q7j0AOT+Qp0aXtyQbXT7mTP8TrsH616daeGtIs1229mkeP7ox/Kr6WdvGfliGfXrSlieyIjgHvJnm1v4W1e5AZ5YYB3CIZCPxOBWpb/AA9tnIa7nnn9RI+F/wC+Riu72pjAXj3oG30rB15vqdMcJTj0Maw8N2GnptgjVB/sKFrTjtoYvuxr+VT5A7UvHpWbbe50RikrITHNFSxxl1yCOtFK5Vj/2Q=="

    ''' <summary>
    ''' The only open-top image data; both open-top branches decode it.
    ''' </summary>
    Private Const OT40_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAAuAFMDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3XIHekLqOrD061katqb2NxDEsefNDASbS20jHUDtz1rGTUrq5UN/aRQMei23lg/QkE/jXLXzClRk4yvccYuWx2G8Z6ioZ761t/wDXXEMf++4FcY8EboZ5b6S4HffdO4zx/Dn+lEdu5GYbF9vZsKoP5nP6VxzziNrxj9+h0Qw195HSy+ItNH+ruRLj/nkrP/IGorbXYbqfyo4pQD0aQbQT6Dv271iLY37EEm3iX05c4/Spk01twZruUEHIMagY4PqD61yzzeo/hsvxNHhIW31OmWUY+ZOPamNqVlbqTLcRx47Maw2sbcjEgkm/66uzg/gTinxQJGmyNVjT+6igCop5vXXxWfyEsItzoIZ0njWSNgyMMgjuKlz2FZ+kkHSbMAYAhX+VXx9K+mTurnFcj3D1NFHPqKKoZlayQs0QIJ3KwyOg6dayjFG8MIdVOIm2+3FamtSIssCs/L7lA9TwayYyPIt+eTG3/oNfI5mrYmT9PyN6fwl8wwuYQ6jYEI+nAqSMZiQZyAtQrtkEAYZVlOQfpUkAVIFAXjbgV5TvY6aW4AilQ/ORx/kUnpwAf/1U1fvf59KvozotoPYk+1Rfxrg96e3pioto3AAH161pBXuNGro5zpNrz/yyWr+cd6zNFdf7MtxjouPpgmtHORX3NN3in5HjdWJn2optFUBka+yb7ZCzBnYgbev1+lY0YMUcDySEKEIwQAAcY/WuxZIpOHRW+ozUElnauMeSo4wMDGK8jGZdKtU9pFlxnyqxzy+a0VsCyktkHGVwMfWrcGRaoAS21epP1q7JpkEkWAzLwV4we2Kji0iFVEZlkZQMBc4GPoK895PXemm5rDEKPQpzXEMJBlmVfYmoVvw5/wBGtric9iE2r+ZxWzHptvETiOMe+3mpvs4HG7j6V2U8kiv4kr+hTxUraIwSmrTrxHbWv+8TIf0wKjTQ3nObu/upSP4Y28pT+A5/WumWJB2z9aeCB0GK9ClgcPS2ic8qtSW7M62s/IhSOMbUXhQTVxYCD8zEewqXdinZrrIRXWK4CgGcsfXYvP6UVPiigZ//2Q=="

    ''' <summary>
    ''' Alias of OT40_PICTURE, so open-top codes of every length show one picture. Giving this
    ''' constant its own data would change only the short-length open-top case.
    ''' </summary>
    Private Const OT20_PICTURE As String = OT40_PICTURE

    ''' <summary>
    ''' Image for "FL" codes whose LengthInFeet compares at or above "40".
    ''' </summary>
    Private Const FL40_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAA5AIMDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3aP8A1a06qVzqNpptqk17cx28fA3SMFGfqamgvILpN9vPHKnqjBh+lWOztcmH1pfxpmRnk0uaBC9KO3rR35paYBRTc+1KD7UWAWikzzS0gFBpKKQmgDldau9YbXUtdMv0t1jgEriSEOrksQAehHTsarya74jsx/pGiQXw7vaT7G/75Yf1q24L+LL12GALSEf+PSGrjKNwxXjYnHVKVZxjsjsp0oSguZFPSvF8F/cpZz2F7YXLHCJcxjDH0BBINdMORXFaj83i7w/H/wBNZG/JDXajpXpYWs61JTa3OetTUJWQUUUV0GZyHjGCO9n0OznjWWGW5YvGwyrARng1mf8ACGwWjmfSLq602X0t5PkP1U8VseIhv8R+H4/7pnf8kx/WtDsSBXhZhWqU6y5HbQ78PpTOQu9c8S+HFaa9uLW+09PvM6bZAeg6e/evQLCd7izilePYzxqxXOcZGa4Px+B/wjbrn700Y+nzZrvLQhLWKPjcqBT+Ar0MBWlVo3lvcwxUYqakizSbhTTJtHI59qa0qoNzYA7k8V2nNckyKVumMkVkXHiTSbYHzL6DjqEbcR+ArOuPHWjxYCC4m90jwP8Ax4ipc4rqdMMJXqfBB/cdIHAJwzMR6inCQ4HQnuK4W68fMci0sVHoZZP6D/Gsubxhq8+VEyxDPSNBn8zmsniII66eTYue+nr/AEz08Pn2qlc6rZ2pYS3MCkdQZVBH4Zry2bV9QuSPPvrlgBwC5AH4CqEksaH95IBnn5jUPE66I7KeQy3qT+5Hc/8ACRW0/iAwpIpjkXAcZwT25/pW1vBH+FePSaxp8bN/pILei81APGT2kgNobgYHUvgflXmVcFOpLmiaVsLh6a0qpf15HqNzCX8a6HJkFVMwx/2zNdiK8T8O+OZrjxFbXWpqqW0CsWZMsxJUqP59hXquneJtG1V1Sz1K3kkbpGWw/wD3yea9TCUZUqSjI8KvKMp+67mzRTOaK6bGJzOun/ir9HGfu29w305QVdLH/AVynxMs9WN1p+oabHdH7Ojq722cpkg5OOccVyml/EbULRPKv4ReqD98EI4/IYP6V4+PwlSpPnhqd1CS5EjqPiBvfRbdEILSXcagZx61PcePL3bIlvZQwnP32bcR+Fc1r3i3TNZtNKeGRonjvo5Jo5vlKKM8k9Me4NYVxr1r9rnA3su8lWQZDZ59qeEVWnT5bW3PTwtPCzbeItptc6m58Va5Py146c5IiG3+VZkt3POxeaSSViOS7Fv51zlx4gbBEMRHoz8/oKqSateTY2PsHTCCulQqS3PQeMwNBe4l8kdSW2jqAPQ1Wm1O1gYCSRASOn/6qxrTR9d1X/j3sr2cE8nYxX8+ldDp3wt1+9wbgQ2a/wDTV8t+QzVxw3c5KufQXwR+/wD4BlyeIrZQfKjd27Z4BqnJ4hmI/dwKh/2mz/hXpGn/AAeskCtqGoSzEHlYlCg/icmuq0/wN4e03Bj0yKRh/FN85/WtFh4I4KmdYifw6eh4NFLq9/KyQ/aJC/8ABFGT/IZrZsPh34l1ZQ72pgQ9Gun2/oef0r36G2gt02QQxxIP4UUAfpUmB6VqoRWyPPq4qtV+KVzySw+DsjBW1DVFU91hQn9Tj+VdRp3wy8N2ODLbNdv1zO2R+Qx+tdkMHtQcVRg7soWWjaZp4/0Sxt4OP+WcYBqybS3LiUwRbwchig3D8amGB60E5NMSQmcUUvHpRSGOrD1rwnouux/6bZL5naaL5HH/AAIf1rcpD0NAXtqjyfU/hOU3tp915yn7iTfKy/Ujg/kK56T4ca/CCWsXlA5JjkQ/1zXun8Y+lIv3R+NNRQnWnfc8p0LwnoERxrdjqcEw5JmUiI/RlH869F0zw9o2nASWVjChI4k25bH1Naa9F+tPPU0MN9xFVVGBTgoB4pq9afSCyEx9KX8aKUUDE4xRSDqaQ9aAHUUh+8tLQAm2kwQeKdRQAzB9KKlooA//2Q=="

    ''' <summary>
    ''' Image for "FL" codes below "40", including lengths with no foot value.
    ''' </summary>
    Private Const FL20_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAAuAFYDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3Pdg9RTj06Vznia/urOKBbSRY3dyCzLuGAPSsiLxLrcWBNBbTL2KOVJ/OuqNGUo8yOd4iMXZo7jNGcnNcxb+LoWkjjubSaB3YKpJDKSewINdIpGAfWolCUdzSFRT1RISSKZJII4mc8BRkmnZqvff8eM/+4f5VK1ZUnZNnO/8ACVQOdzWNw8Z5VkIOR2OM1ch8WadI6owljJOPniYf/WrkbP8A49IP+ua/yqxJ90HPIOa9H6tTZ56rVF1PQ4XjkTfEwKk9R61JXM+BGJ8LxFiTmaY8/wDXRq6bNefJcraO6m+aKkNPWikP3jRUmhzHiwDfZ89Xbv7Vz5PyA5re8WY82w7/ALxs/wDfNc+CCmAK9Gh8COGfxMqXRzd6cO32yIf+PV6cOg9jgV5dekR3OnFiB/pkRz+Nd9Nrml2wPm38C8/38n8hUYiLbVhUZKPNzOxrZI6fzqvfsfsM4x/yzb+Vc5deONGhZhCzzt/sqQD+dYl78QTNDJDDZYV1K7nf146Cs4YWq9eUKuNoxVuYZZn/AECBv9hf5VPP9w+3pWBBrfl2ywtATjAyD6Va/tqycOJJgh/2+K9HlaZxRxFOSsmdv4E58I2p9ZJT/wCRGrpR9a5Dwbd/ZfDFrDJEQQZDwfV2I/Q100d5byfx49jxXkVfjZ6tH+HH0JyRuNFM8xSTtYH6UVmbmD4k064u4ontVWSSN87WbaDkEdcGuVeO+t0IudNuogv8QTev1ytelL8wIxjFMOCgZuVPtzXRTxDirHNOjd3TseOeIrhJtNXyfnaORWYAHI+tc9bPdXDjy7Z5QeyIxNe+TWdrLkzW0bn1ZQaWO1to0KrbxqqnoEGPwrZYvl2RxzwcZv3meMW2g6rdY2WDJk9ZWCit+y+Ht/OAZ7+0hHpEDIf1wK9OSKJs7Y1/EUBVVsBQD7Cpljaj6lU8soR1aucVD8NtNB/0q+u5e5VWCD9Bmt2y8I6DYYMWnQlhzukXefzNbOFPQU7cD2rCVWct2dccPThokhqIirhUCgcYxUowBTC+e1KG9qzNUhGHzHFFSKhdSeBzRSuVY//Z"

    ''' <summary>
    ''' Image for "TK" codes whose LengthInFeet compares at or above "40".
    ''' </summary>
    Private Const TK40_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAA9AH4DASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3rPuKCcVEWI6ZI9c01iN2d5wPersRcm3c0pbFVnmKrkMD74/rWfd+IdMsyTPfRDH8KvuP5Dmk9NzSEZTdoJs2N1BYVzS+J1uM/YbG+ufQiAop/wCBNikabxLcyI0CWNpH1bz3MrfkuB+tLmRs8NNaT09f8t/wOkNV5LtIozJJLFGg6sxwP1rjJJ7+XWprTUtZmW2WIOGtQIwWJxtyAT096oXl1ptneMV0b7aoxia4mZy/4HIrP29Nbs6IZdObsnfS+n+bsdTd+MdEiBIvUn8vO8QBnI+u3gfiazT44+2yCHSbKN2P8d5dLEPy5JrJufF9m+nvZpbRQRyRMrQxJu2jByPl4HeqFzNeXFnCq6biNVURGd0T5QBg4+90x2rGWKe8UdVPLqa/iqz9f06/edVc3GtrbNcXGs2FthCRFaQb2Y+m52I/SsnTNf1mS1828u0hlGPkMKkH6ngg1yz2l0WWSS6jts9rdf6nr+VVQ8K3cn2ppZUEYwsjlhnPp0rCWKlL4Tujl1GnF81n8lods3jmeFwhmsblxgGGISeYfoFDVs6J4uTWr02f2N4J1QuQ5HIBAOO/cV5e2tRWwItY1iHbYNtdJ4HnM3ij7S0IjDWZjRQOMgpuP4nmt6FWcmlI4cXh8O6U5QWq7HqqngU7J9KYvIpc4rsPGOG1bxvFYapLaRWbM8LbZGdjtX3O0E4otNWutc5j8Q2VsG6R28XzfiXwa5fWBc2niLVdWteJLS9j3pjPyMvP64/Wubv9LvNTuX1JtUE0s3zfMh2/QDOAPwrlnWUX77Pcp4SKpp043fV6Pz2emzPUn0/SYiDqF9c3z/7czFSf90HFZWuxaVc2cNvZWcduI50lZ9gXcB1Ukc8159aandWMy2/mHzUOHAkJTH9Oa6HTBbajbC5kYyysx3B2yFPpiuWtVqRXNsvQ6sPRTndybt8vlZbWLlzd2Ecoa1823bpttZJGH5U0X+sOflnmkhB/5b8H9KsgrHgKFUeijFRvMW+6TkdvWuN1pNWPRUIr7N/XUrxy3V686ecIRE+07Vzk4B4JqyIbKKA/aLKO7m/v3Ls4/wC+c4rLtbjy57/LYzKD+lRXGqKqn5uD7005KXuirKC0bsvu/I0L/UZFs7hNyxQNHt8qFBGuPTAHP41nW92IrWAfLnKLlhk9P/rVj3uqCWN492cjHFVIdSfykRd+ElQHb/jXXSpzl8TPMxGIpwhaC6mhcai5GCTjPSsye7Bw2CBjHT3qghuruXA+QHqWqxeWgDxxF9vy5J961jSjF2MU61WlKfTbUakxnmWBOSxx0r0f4fypLrFqyl2K2c28MuOfN/wIrzy0/cMy28PmOQRlQSa6jwpFrFrfvPbW7CRlZQqrk4JGc4+grqpwbltoctWUIUHFy959PyPckJ2DI5p9cba6n4iQiOWKAuP4W+ZvxCnIro9Pnv5oyby1SA/whZNxP6cVu4nl3POdTYx33iggdJYSc/QCuKvL9oIJLa1RnkBygUZwD/k103ifUorLUvEdud5url40jRe+AGJ+mBXn9rcbLqWaQ5nDY5rhqQUnzf1ufQU67glF6KVte3uoW3tJ4Z/OnKjcfmXPNdHp9yllq11EJMQ3S+amT0Pf9awbi4zNHjaI5eV9sdfyqF7xLkK+9gbducDgjvWc4OorMulP6u+Trd/lr/mdtLqcUa/eHT1rLuteCg7SgxXNrDf3bfKyqmcBi3UfSnSaROjA+cr+u5sfl61lHCwi/eZtKrjKkbwg0izLqjqsrrlvNfIx34qoTf3OMIyqe7VdsQsSmNoy0nYLzmtq20bUbkKY7cQA8h364+ldKhr7qMpU6PKp16lvJbnPRWcsCs8hZmIwT2q1ZtFEFEcHmy+YH2qpJ712lj4Fjmc/a5Q0i8sJX8sfl1rqrTwlYQxhbZXPvGgRT+JHP61vGj/McNXHUY2VGN7dzyu30PUblhmNYVPQv1/Kt7TvBcclxH9qeXn+KQED8F716Zb+HrVVG5EBH93k/wDfR/pitSGzggOY4lDYxu6t+Z5raMYR6Hn1cVWqbuyOUsvCFrEqCK2dsfxSYRB/wHqa37PQ47eLy3nleMHIiDbU+mOpHsTWmB36U4EU27mFnuxsMMUMYSKNUUdlAAqWkGO1LSGjzvxH4DvNQ1ObUrC5iE0hyY5lxzj+8M+g7Vw2teGdQskMmpaVJGqj5riLDKPxH9a+gPI/2v0pjWu458z8MVlKnFu530cwq04ezklKPZnzdHaW8NrsjkeXJyoYcg1RsrL7MzBmWRWP8Kk5Hp+tfRF34O0i8mE8lrEswOfMRNpP1x1/GltPB+lWTs8ECpIxJLjO4k++alU7aXOieZ03JSVPVbHi+m6Hq7RCNIRDGOjS4Bx9OtdJp3gKa4VZLiSSUcd9qD+teo/2LblNrFmHuTz+tKmj2yfdUD8P/r1ahBO+5z1cyxFSPKnZHLad4W0+0+VY0Zh1EK8D6sf8a24dNjX5Ut4ok/3dzH8TWwLYBdobAHYCgW+P4z+VacyOCV5O7ZQSwt0bf5Ss4/iYZNWQKm+zn+/+lL9n/wBv9KV0CViADFL2qX7Of7/6UotyP4/0ouhshx0xTgMVJ5H+3+lHkH+/+lF0IjFOxThBj+L9KUwns+PwougP/9k="

    ''' <summary>
    ''' Image for "TK" codes below "40", including lengths with no foot value.
    ''' </summary>
    Private Const TK20_PICTURE As String = "/9j/4AAQSkZJRgABAQEAYABgAAD/4QAWRXhpZgAASUkqAAgAAAAAAAAAAAD/2wBDAAgGBgcGBQgHBwcJCQgKDBQNDAsLDBkSEw8UHRofHh0aHBwgJC4nICIsIxwcKDcpLDAxNDQ0Hyc5PTgyPC4zNDL/2wBDAQkJCQwLDBgNDRgyIRwhMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjIyMjL/wAARCAAvAFEDASIAAhEBAxEB/8QAHwAAAQUBAQEBAQEAAAAAAAAAAAECAwQFBgcICQoL/8QAtRAAAgEDAwIEAwUFBAQAAAF9AQIDAAQRBRIhMUEGE1FhByJxFDKBkaEII0KxwRVS0fAkM2JyggkKFhcYGRolJicoKSo0NTY3ODk6Q0RFRkdISUpTVFVWV1hZWmNkZWZnaGlqc3R1dnd4eXqDhIWGh4iJipKTlJWWl5iZmqKjpKWmp6ipqrKztLW2t7i5usLDxMXGx8jJytLT1NXW19jZ2uHi4+Tl5ufo6erx8vP09fb3+Pn6/8QAHwEAAwEBAQEBAQEBAQAAAAAAAAECAwQFBgcICQoL/8QAtREAAgECBAQDBAcFBAQAAQJ3AAECAxEEBSExBhJBUQdhcRMiMoEIFEKRobHBCSMzUvAVYnLRChYkNOEl8RcYGRomJygpKjU2Nzg5OkNERUZHSElKU1RVVldYWVpjZGVmZ2hpanN0dXZ3eHl6goOEhYaHiImKkpOUlZaXmJmaoqOkpaanqKmqsrO0tba3uLm6wsPExcbHyMnK0tPU1dbX2Nna4uPk5ebn6Onq8vP09fb3+Pn6/9oADAMBAAIRAxEAPwD3It71DNcpCm+WRUUdycV594x1a5g8UJZm/ntrIxoz+S2CCc88fyqO48OXKyoYr60vgcHF2rtn6YbFRVxEKesmdscEuSMqkrX/AK32O7l1zSolw+oWo/7ag1XbxNpIUiK7Ep9Eidv5CuPN3/YZimv9C0yOFm2CSBgefoRmtW01jW9QgEmmabZrbMTseWXIx7qMVzzx1OMee+nfT/M1+pQ3jr58yS/U05PElpuBWz1CT0xAVB+mcUp1rUpk/wBC0SQj1mlVR/M1gXWh3Gp3Bn1W8tobgKEbyoZG47dWx+OKsW2mQWcBhh1jUioO7bCiIM/UjNZyx11eP52B4fCxirNc3Xd/iiVvFWsR332I6OjTA7WKsQgyM/exirjeLUtf+QhYywnp8siOP0NZjafZzk+et5cDr+/ujj8hgVp22haHbgPHZQE5yCRu/nXPUzKVNJ7+g39Uas4/df8AV/oTweL9GnI/0naCRgMhFb0UiyoGQgqwBB9RXmfjMIl5AI3jWDZuWGNAu0jqSR+H616RAoEcZzzsH8q9PDV1WjzIwxeGhShCpT2l/XZFiimZ96K6ThueZeLbOO91vXDIxUwafHIjY/iDAj+o/GuQhvJdgnkkb5Bzg547YruNZtzda94nj8wL/wASxeW6AgAjn8B+defhmAjuIk2xKAQpGdxGCa46sU0e0vftSl8LUfv6W/U0JZ7i+tXvLx2kKKEgRif3YLDn612XhC9Nlc32kSZYxMJYvdWAP9a4+7mL2DynawdlbOMDG4V0d850/VtG1bK7GT7NOfY5K/1ryMUuePJ3/Q3i5SoeynpdtfNJW/rzOzuCJiMoAR3qr5Yye1Rtfx7M7x61Tn1iOMHLivKjCT+E8pvuaGwAHGKjdiuAB1BzWHL4jt1SVmmA2KCSD6nFZN94tjjlMMTEuVBHbPFd8MJVlHYS1aSLWoYvV1q6OdltGkEfPcuNx/z616fGPkUewFeOfbGstGSyW8trqO/VWcRyAvFKGydw68ivY0zgV7+FhyR5TozBvkgul3b5JL8xdy0U3n1NFdJ5djyTxrO8Hiy7WWNjazBN8e7b5gUeuDxmucubtJLxnhtRDbyPu8tW3BCew74r6CktBKCJIw6kY2sARWLfeCdEvyWl09EcjG6I7CPy4rGUL9T0vrVKrTUK0Xp1R4xBLEI3tAX27gy7lI2/MMjkUan4inv7Y2ghyuR2JPH0r05vhfYiQNDdXKqP4XIYf41PB8OLCHlnlkPuQv8AKsXh03drU7J4vDTUVzO8db23/qx5TPqGsysRDny8DGBTE03Vr0/NI7E9VUk/oK9vtfCen2pXZZREjoWG4/rWmmnJGMJGqeygCtI0ktrI5Z4jCqTcYN+rPErHwXrEkUixxTIJAAWPycAg9z7VtW/w4uZJPPuLiJXwFxlmPAxXqwswuOOlPWAr0H61ooLqzJ46Sf7uCX4/mcBYfDuxhnSSZ5JGU9FQKD/M120cMqgDecDsateS2QcHj3pfLb0q0ktjnq1qlV3qO5X8qT+/+lFWPLb0op3Rkf/Z"

End Class
