''' <summary>
''' Decodes a typed ISO container type code and shows its type, description, dimensions and picture,
''' or an error message when the length is wrong.
''' </summary>
Public Class ISOTypeChecker
    Private Sub txtTypeCode_TextChanged(sender As Object, e As EventArgs) Handles txtTypeCode.TextChanged
        ' Only exactly four characters after trimming are parsed; empty or other lengths show the
        ' error.
        If txtTypeCode.Text.Trim.Length = 4 Then
            With New ISOCodeParser(txtTypeCode.Text)
                txtDescription.Text = ""
                txtDescription.Text = .txtCODE & String.Format(" ({0}{1}) ", .LengthInFeet, .TypeCode) & .TypeName
                txtDescription.Text &= vbNewLine & .Description
                ' Height appears in millimetres, then in feet, then HighCube when flagged.
                txtDescription.Text &= vbNewLine & vbNewLine & "Height=" & .height & " mm" & String.Format(" ({0})", .HeightInFeet) & If(.isHighCube, " HighCube", "")
                txtDescription.Text &= vbNewLine & "Width=" & .width & " mm"
                txtDescription.Text &= vbNewLine & "Length=" & .length & " mm"
                PictureBox1.Image = .ContainerPicture
            End With
        Else
            txtDescription.Text = "Wrong ISO Code"
            PictureBox1.Image = Nothing
        End If
    End Sub

    Private Sub ISOTypeChecker_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form once it has closed.
        MyBase.Dispose()
    End Sub

End Class
