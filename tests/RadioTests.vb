Public Class RadioTests

    <Fact>
    Public Sub ReadRadioShowsTheStandardRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Assert.Equal("WAREHOUSE 7 NORTH GATE", OnUi(Function() main.rtbCustID.Text))
        Assert.Equal("151.8200", OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(1).Value)))
    End Sub

End Class

<Trait("Radio", "Expanded")>
Public Class ExpandedRadioTests

    <Fact>
    Public Sub ReadRadioShowsTheExpandedRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Assert.True(OnUi(Function() main.gbMain_2.Visible))
        Assert.Equal("WAREHOUSE 7 NORTH GATE", OnUi(Function() main.rtbCustID.Text))
        Assert.Equal(1, OnUi(Function() main.cmbTxFrqTable1_2.SelectedIndex))
        Assert.Equal("151.6250", OnUi(Function() main.rtbTxFreq1_2.Text))
    End Sub

End Class
