Public Class StartTests

    <Fact>
    Sub Start_ReadsSettingsOpensDatabaseAndSignsInSavedStaff()
        OnScreen(Sub(frm)
                     Assert.Equal(1, gintIni会社)
                     Assert.Equal(ConnectionState.Open, gobjCommDB.mcnnMate.State)
                     Assert.Equal("特殊タグ 発 行", frm.CntHP.mcntHP_NAME(0))
                     Assert.Equal("山田 太郎", frm.CntHP.mcntHP_NAME(9))
                     Assert.Equal(3, frm.cboBUMON.Items.Count)
                     Assert.Equal("20", frm.txtJAN2桁_部門1.Text)
                     Assert.Equal("1_BUMON.mllay", frm.cboLayout部門.Text)
                     Assert.Contains("SATO_LABEL", frm.cboPrinter.Items.Cast(Of String))
                     Assert.Empty(Said)
                 End Sub)
    End Sub

End Class
