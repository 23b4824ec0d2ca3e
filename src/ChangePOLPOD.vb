' Renames one POL or POD value across the rows of Form1.DGV1 and, optionally, in the file at
' Form1.CurrentFilePath. On load, the two combo boxes are filled from the grid. The radio buttons
' choose which column is edited, while Timer1 keeps polling the selection and typed text to enable
' the matching input box, label and save button. Saving rewrites the matching cells, patches the
' segment text in each row's OriginalBAPLIEData cell, may apply the same replacement to the whole
' file, and then closes the form.
Imports System.IO

Public Class ChangePOLPOD

    Private Sub ChangePOLPOD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Distinct collapses repeated cell values, so each existing POL or POD appears once as a
        ' choice.
        cbPOL.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("POL").Value).Distinct.ToArray)
        cbPOD.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("POD").Value).Distinct.ToArray)
        btnSAVE.Enabled = False
    End Sub

    ''' <summary>
    ''' Only toggles which combo box is usable; the new-value box and label stay disabled until
    ''' Timer1 sees a selection.
    ''' </summary>
    Private Sub rbPOL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPOL.CheckedChanged
        cbPOL.Enabled = True
        cbPOD.Enabled = False
        Label1.Enabled = False
        Label2.Enabled = False
        tbNewPOL.Enabled = False
    End Sub

    Private Sub rbPOD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPOD.CheckedChanged
        cbPOL.Enabled = False
        cbPOD.Enabled = True
        Label1.Enabled = False
        Label2.Enabled = False
        tbNewPOD.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Select Case True runs the first branch whose condition holds. Save needs a selection and
        ' at least three characters after trimming, so "  AB " (length 2) keeps the button
        ' disabled.
        Select Case True
            Case rbPOL.Checked
                btnSAVE.Enabled = ((cbPOL.SelectedItem IsNot Nothing) AndAlso (tbNewPOL.Text.Trim.Length >= 3))
                tbNewPOL.Enabled = cbPOL.SelectedItem IsNot Nothing
                Label1.Enabled = cbPOL.SelectedItem IsNot Nothing
                Label2.Enabled = False
            Case rbPOD.Checked
                btnSAVE.Enabled = ((cbPOD.SelectedItem IsNot Nothing) AndAlso (tbNewPOD.Text.Trim.Length >= 3))
                tbNewPOD.Enabled = cbPOD.SelectedItem IsNot Nothing
                Label1.Enabled = False
                Label2.Enabled = cbPOD.SelectedItem IsNot Nothing
            Case Else
                btnSAVE.Enabled = False
        End Select
    End Sub

    Private Sub btnSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAVE.Click
        Dim POLtxt As String
        Dim PODtxt As String
        ' The segment prefix depends on the version tag: tags 0.0 and 1.5 get one pair, and every
        ' other tag, listed or not, gets the other pair.
        Select Case Form1.fVerStatus.Tag
            Case 0.0, 1.5
                POLtxt = "LOC+6+"
                PODtxt = "LOC+12+"
            Case 2.0, 2.2, 3.0, 3.1
                POLtxt = "LOC+9+"
                PODtxt = "LOC+11+"
            Case Else
                POLtxt = "LOC+9+"
                PODtxt = "LOC+11+"
        End Select

        Select Case True
            Case rbPOL.Checked
                For Each row As DataGridViewRow In Form1.DGV1.Rows
                    ' Rows whose POL cell is DBNull are skipped before the comparison.
                    If Not IsDBNull(row.Cells("POL").Value) Then
                        If row.Cells("POL").Value = cbPOL.SelectedItem.trim() Then
                            row.Cells("POL").Value = tbNewPOL.Text.Trim
                            ' Prefix plus old value is replaced as one string, so "LOC+9+AAAAA"
                            ' becomes "LOC+9+BBBBB" while other text containing AAAAA is left
                            ' alone.
                            row.Cells("OriginalBAPLIEData").Value = row.Cells("OriginalBAPLIEData").Value.Replace(POLtxt & cbPOL.SelectedItem, POLtxt & tbNewPOL.Text.Trim)
                        End If
                    End If
                Next

                ' The file is touched only if it exists and the checkbox is ticked; it is read
                ' whole, replaced, and written back with the same Encoding.Default used to read
                ' it.
                If File.Exists(Form1.CurrentFilePath) Then
                    If cbSavetoFile.Checked Then
                        Dim content As String = File.ReadAllText(Form1.CurrentFilePath, System.Text.Encoding.Default)
                        content = content.Replace(POLtxt & cbPOL.SelectedItem, POLtxt & tbNewPOL.Text.Trim)
                        File.WriteAllText(Form1.CurrentFilePath, content, System.Text.Encoding.Default)
                    End If
                End If
            ' Same steps as the POL branch, applied to the POD column and prefix.
            Case rbPOD.Checked
                For Each row As DataGridViewRow In Form1.DGV1.Rows
                    If Not IsDBNull(row.Cells("POD").Value) Then
                        If row.Cells("POD").Value = cbPOD.SelectedItem.Trim Then
                            row.Cells("POD").Value = tbNewPOD.Text.Trim
                            row.Cells("OriginalBAPLIEData").Value = row.Cells("OriginalBAPLIEData").Value.Replace(PODtxt & cbPOD.SelectedItem, PODtxt & tbNewPOD.Text.Trim)
                        End If
                    End If
                Next

                If File.Exists(Form1.CurrentFilePath) Then
                    If cbSavetoFile.Checked Then
                        Dim content As String = File.ReadAllText(Form1.CurrentFilePath, System.Text.Encoding.Default)
                        content = content.Replace(PODtxt & cbPOD.SelectedItem, PODtxt & tbNewPOD.Text.Trim)
                        File.WriteAllText(Form1.CurrentFilePath, content, System.Text.Encoding.Default)
                    End If
                End If
        End Select
        ' The form closes after either branch.
        Me.Close()
    End Sub

    Private Sub ChangePOLPOD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the form's resources after it closes.
        MyBase.Dispose()
    End Sub
End Class
