Public Class frmStatistic

    ''' <summary>
    ''' Reads the open file's units from Form1.DGV1: one line per POD, in the order the PODs first
    ''' appear, then the total line.
    ''' </summary>
    Private Sub frmStatistic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim units = Form1.DGV1.Rows.Cast(Of DataGridViewRow)()
        For Each pod In units.GroupBy(Function(Row) Row.Cells("POD").Value.ToString)
            AddLine(pod.Key, pod)
        Next
        AddLine("TOTAL", units)
    End Sub

    ''' <summary>
    ''' Units, their weight in mt summed from Weight(kg) as the status bar does, and the IMDG, REEFER
    ''' and OOG counts.
    ''' </summary>
    Private Sub AddLine(ByVal title As String, ByVal units As IEnumerable(Of DataGridViewRow))
        Dim weight = units.Sum(Function(Row) If(IsDBNull(Row.Cells("Weight(kg)").Value), 0, CDbl(Row.Cells("Weight(kg)").Value)))
        lvSTATISTIC.Items.Add(title).SubItems.AddRange(New String() {units.Count,
                                                                      Format(weight / 1000, "0.#"),
                                                                      units.Count(Function(Row) Row.Cells("IsIMDG").Value = True),
                                                                      units.Count(Function(Row) Row.Cells("IsREEFER").Value = True),
                                                                      units.Count(Function(Row) Row.Cells("IsOOG").Value = True)})
    End Sub

End Class
