''' <summary>
''' Opens the sample plan through FILE &gt; OPEN and checks two windows that Form1's menu opens: the
''' statistics list and the about box.
''' </summary>
Public Class FormTests

    <Test>
    Public Sub Statistic_CountsAndWeighsUnitsPerPODAndInTotal()
        Open(Data("v22.edi"))
        Program.Forms.Form1.mnuStatistics.PerformClick()

        Dim lines = Program.Forms.frmStatistic.lvSTATISTIC.Items.Cast(Of ListViewItem).
                    Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
        ' Each line gives the title, unit count, weight in mt, then the IMDG, REEFER and OOG
        ' counts. The PODs come in the order they first appear, and TOTAL comes last.
        Assert.That(lines, [Is].EqualTo({"DEHAM 2 54 1 0 1", "BEANR 2 12 0 2 0", "TOTAL 4 66 1 2 1"}))
        Program.Forms.frmStatistic.Close()
    End Sub

    <Test>
    Public Sub About_OpensCentredOverTheMainWindowWithProductVersionAndCopyright()
        Open(Data("v22.edi"))
        Dim main = Program.Forms.Form1
        main.mnuAbout.PerformClick()

        With Program.Forms.frmAbout
            Assert.That(.Visible)
            ' Centres are compared using integer halves with a one-pixel tolerance, so an odd
            ' width or height still matches.
            Assert.That(.Left + .Width \ 2, [Is].EqualTo(main.Left + main.Width \ 2).Within(1))
            Assert.That(.Top + .Height \ 2, [Is].EqualTo(main.Top + main.Height \ 2).Within(1))
            Assert.That({ .lblProduct.Text, .lblCopyright.Text}, [Is].EqualTo({"BAPLIE Reader 1.0.0.0", "Author: John Smith"}))
            .btnOK.PerformClick()
        End With
    End Sub

End Class
