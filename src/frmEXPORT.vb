''' <summary>
''' Builds a filtered BAPLIE export file from the rows loaded in Form1.DGV1. On load, the pick lists
''' are filled with the distinct POL, POD, operator and three-character bay values found in the
''' grid. Each radio button picks one filter and enables its own inputs, and Timer1 keeps polling
''' the selections to decide whether export is allowed. On export, the header text kept in
''' Form1.gbHeaderData.Tag comes first, followed by the stored raw segments of every matching row.
''' The list is then split into "'"-terminated EDIFACT segments, the UNT and UNZ trailers are
''' appended, and the result is written to a file the user chooses.
''' </summary>
Public Class frmEXPORT
    ''' <summary>
    ''' Bay prefixes the user has queued for a bay export; items are moved here out of cbBAY, so a
    ''' prefix appears at most once.
    ''' </summary>
    Private SelectedBayNumbersList As New List(Of String)
    Private Sub frmEXPORT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only top-level controls in Me.Controls are visited, so controls nested inside containers
    ''' keep their state. Radio buttons and buttons stay usable, so the user can still switch
    ''' filters.
    ''' </summary>
    Sub DisableAll()
        For Each item As Control In Me.Controls
            If Not item.GetType Is GetType(RadioButton) And Not item.GetType Is GetType(Button) Then item.Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' Resets the form on every radio change. The per-option handlers below handle the same events
    ''' and re-enable their own inputs, so their effect only holds if DisableAll has already run.
    ''' </summary>
    Private Sub RadioButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPOL.CheckedChanged, rbPOD.CheckedChanged, rbPOLPlusPOD.CheckedChanged, rbBAYNUMBER.CheckedChanged, rbOPERATOR.CheckedChanged, rbIMDG.CheckedChanged, rbOOG.CheckedChanged, rbREEFER.CheckedChanged, rbDGRFOOG.CheckedChanged
        DisableAll()
    End Sub

    Private Sub frmEXPORT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Checking rbPOL here fires the CheckedChanged handlers before any list is filled.
        rbPOL.Checked = True
        cbPOL.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("POL").Value).Distinct().ToArray)
        cbPOL1.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("POL").Value).Distinct().ToArray)
        cbPOD.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("POD").Value).Distinct().ToArray)
        cbOPERATOR.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Row.Cells("OPERATOR").Value).Distinct().ToArray)
        ' Bay entries are the first three characters of POSITION, so "0120382" and "0120484"
        ' collapse into the single entry "012".
        cbBAY.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Select Strings.Left(Row.Cells("POSITION").Value, 3)).Distinct().ToArray)
    End Sub

    Private Sub rbPOL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPOL.CheckedChanged

        cbPOL.Enabled = True

    End Sub

    Private Sub rbPOD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPOD.CheckedChanged

        cbPOD.Enabled = True

    End Sub

    Private Sub rbPOLPlusPOD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPOLPlusPOD.CheckedChanged

        cbPOL1.Enabled = True
        ' POD stays disabled until a POL is chosen, because the POD list is only filled from the
        ' chosen POL.
        cbPOD1.Enabled = cbPOL1.SelectedItem <> ""

    End Sub

    Private Sub rbOPERATOR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOPERATOR.CheckedChanged

        cbOPERATOR.Enabled = True

    End Sub

    Private Sub rbBAYNUMBER_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBAYNUMBER.CheckedChanged

        cbBAY.Enabled = True

    End Sub

    Private Sub btnEXPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEXPORT.Click
        Dim ExportList As New List(Of String)
        Dim cnt As Integer = 0

        ' Line breaks are removed so that splitting on the EDIFACT segment terminator "'" yields
        ' one segment per item; the terminator itself is added back later.
        ExportList.AddRange(Form1.gbHeaderData.Tag.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))

        ' Select Case True runs only the first branch whose radio is checked, so exactly one
        ' filter applies.
        Select Case True
            Case rbPOL.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Row.Cells("POL").Value = cbPOL.SelectedItem Then
                        ' With the checkbox ticked, a row is kept only if at least one of IsIMDG,
                        ' IsOOG or IsREEFER is True; DBNull flags count as False.
                        If cboxPOL_DG_RF_OOG.Checked Then
                            If (Not IsDBNull(Row.Cells("IsIMDG").Value) AndAlso Row.Cells("IsIMDG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsOOG").Value) AndAlso Row.Cells("IsOOG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsREEFER").Value) AndAlso Row.Cells("IsREEFER").Value = True) Then
                                ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                                cnt += 1
                            End If
                        Else
                            ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                            cnt += 1
                        End If

                    End If
                Next
            Case rbPOD.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Row.Cells("POD").Value = cbPOD.SelectedItem Then
                        If cboxPOD_DG_RF_OOG.Checked Then
                            If (Not IsDBNull(Row.Cells("IsIMDG").Value) AndAlso Row.Cells("IsIMDG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsOOG").Value) AndAlso Row.Cells("IsOOG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsREEFER").Value) AndAlso Row.Cells("IsREEFER").Value = True) Then
                                ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                                cnt += 1
                            End If
                        Else
                            ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                            cnt += 1
                        End If
                    End If
                Next
            Case rbPOLPlusPOD.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    ' Both conditions are evaluated because And does not short-circuit; a row must
                    ' match the selected POL and the selected POD.
                    If Row.Cells("POL").Value = cbPOL1.SelectedItem And Row.Cells("POD").Value = cbPOD1.SelectedItem Then
                        ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                        cnt += 1
                    End If
                Next
            Case rbOPERATOR.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Row.Cells("OPERATOR").Value = cbOPERATOR.SelectedItem Then
                        ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                        cnt += 1
                    End If
                Next
            Case rbBAYNUMBER.Checked
                ' Each row's POSITION starts with exactly one three-character prefix, and the
                ' queued prefixes are distinct, so no row is exported twice. If the list is empty,
                ' a warning is shown, but the file step below still runs and writes only the
                ' header and trailers.
                If SelectedBayNumbersList.Count <> 0 Then
                    For Each bay As String In SelectedBayNumbersList
                        For Each row As DataGridViewRow In Form1.DGV1.Rows
                            If row.Cells("POSITION").Value.ToString.StartsWith(bay) Then
                                ExportList.AddRange(row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                                cnt += 1
                            End If
                        Next
                    Next
                Else
                    MsgBox("You have to select at least One bay for export.", MsgBoxStyle.Exclamation)
                End If
            Case rbIMDG.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Not IsDBNull(Row.Cells("IsIMDG").Value) Then
                        If Row.Cells("IsIMDG").Value = True Then
                            ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                            cnt += 1
                        End If
                    End If
                Next
            Case rbOOG.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Not IsDBNull(Row.Cells("IsOOG").Value) Then
                        If Row.Cells("IsOOG").Value = True Then
                            ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                            cnt += 1
                        End If
                    End If
                Next
            Case rbREEFER.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If Not IsDBNull(Row.Cells("IsREEFER").Value) Then
                        If Row.Cells("IsREEFER").Value = True Then
                            ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                            cnt += 1
                        End If
                    End If
                Next
            Case rbDGRFOOG.Checked
                For Each Row As DataGridViewRow In Form1.DGV1.Rows
                    If (Not IsDBNull(Row.Cells("IsIMDG").Value) AndAlso Row.Cells("IsIMDG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsOOG").Value) AndAlso Row.Cells("IsOOG").Value = True) OrElse (Not IsDBNull(Row.Cells("IsREEFER").Value) AndAlso Row.Cells("IsREEFER").Value = True) Then
                        ExportList.AddRange(Row.Cells("OriginalBAPLIEData").Value.ToString.Replace(vbCr, "").Replace(vbLf, "").Replace(vbCrLf, "").Split("'"))
                        cnt += 1
                    End If
                Next
            ' No radio checked leaves only the header in the list.
            Case Else
        End Select

        ' The loop walks backwards so that RemoveAt does not shift items still to be visited.
        ' Blank pieces, such as the empty one after a trailing "'", are dropped, and every kept
        ' piece gets its terminator back.
        For i As Integer = ExportList.Count - 1 To 0 Step -1
            If ExportList.Item(i).Trim = "" Then
                ExportList.RemoveAt(i)
            Else
                ExportList(i) += "'"
            End If
        Next
        ' The UNT count is the number of segments already in the list, header included, before UNT
        ' itself is added; for example, 10 header segments plus 2 rows of 5 give UNT+20.
        ExportList.Add(String.Format("UNT+{0}+{1}'", ExportList.Count, Form1.MessageID.Text))
        ExportList.Add(String.Format("UNZ+1+{0}'", Form1.MessageID.Text))

        Using file As New SaveFileDialog With {.Filter = "BAPLIE(*.edi)|*.edi"}
            If file.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Encoding.Default writes in the system's ANSI code page.
                IO.File.WriteAllLines(file.FileName, ExportList.ToArray, System.Text.Encoding.Default)
                ' cnt counts exported rows (units), not segments.
                MsgBox("Total units exported: " & cnt, MsgBoxStyle.Information)
            End If
            ExportList = Nothing
        End Using
        GC.Collect()
        ' The form closes whether or not the user saved a file.
        Me.Close()
    End Sub

    Private Sub cbPOL1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPOL1.SelectedIndexChanged

        ' Clearing first stops POD values from an earlier POL choice from building up in the list.
        cbPOD1.Items.Clear()
        ' Only PODs that occur together with the chosen POL are offered, so every POL+POD pair
        ' offered has at least one row.
        cbPOD1.Items.AddRange((From Row As DataGridViewRow In Form1.DGV1.Rows Where Row.Cells("POL").Value = cbPOL1.SelectedItem Select Row.Cells("POD").Value).Distinct.ToArray)
        cbPOD1.Enabled = cbPOL1.SelectedItem <> ""
        lbPODPlus.Enabled = cbPOD1.Enabled
    End Sub

    ''' <summary>
    ''' Runs on every tick and re-derives the enabled state from the current selections, instead of
    ''' reacting to each control's change events.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case True
            Case rbPOL.Checked
                btnEXPORT.Enabled = cbPOL.SelectedItem IsNot Nothing
                cboxPOL_DG_RF_OOG.Enabled = cbPOL.SelectedItem IsNot Nothing
            Case rbPOD.Checked
                btnEXPORT.Enabled = cbPOD.SelectedItem IsNot Nothing
                cboxPOD_DG_RF_OOG.Enabled = cbPOD.SelectedItem IsNot Nothing
            Case rbPOLPlusPOD.Checked
                btnEXPORT.Enabled = cbPOL1.SelectedItem IsNot Nothing And cbPOD1.SelectedItem IsNot Nothing
                lbPODPlus.Enabled = cbPOD1.SelectedItem IsNot Nothing
            Case rbOPERATOR.Checked
                btnEXPORT.Enabled = cbOPERATOR.SelectedItem IsNot Nothing
            Case rbBAYNUMBER.Checked
                btnEXPORT.Enabled = SelectedBayNumbersList.Count > 0
                lbAddToExport.Enabled = cbBAY.SelectedItem IsNot Nothing
            ' These filters need no further input, so export is always allowed.
            Case rbIMDG.Checked, rbOOG.Checked, rbREEFER.Checked, rbDGRFOOG.Checked
                btnEXPORT.Enabled = True
            Case Else
                btnEXPORT.Enabled = False
        End Select

    End Sub

    Private Sub lbAddToExport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbAddToExport.LinkClicked
        ' The timer enables this link only while a bay is selected, so a Nothing item is not
        ' queued through normal use. Removing the item from cbBAY stops the same bay from being
        ' added twice.
        SelectedBayNumbersList.Add(cbBAY.SelectedItem)
        cbBAY.Items.Remove(cbBAY.SelectedItem)
        cbBAY.SelectedItem = Nothing
        lbAddToExport.Enabled = False
    End Sub
End Class
