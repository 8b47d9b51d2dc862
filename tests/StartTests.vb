''' <summary>
''' Checks how the screen starts and ends against the settings file. Each test opens the screen
''' through OnScreen with setting overrides, and Pick, Answer and Password queue dialog answers that
''' are used in order, so the queue must match the order in which start-up opens its master search
''' and password dialogs. A wrong password is answered with OK on its message and is followed by
''' another search, as Said records. On F1 the screen disposes itself and rewrites Setting.xml with
''' staff 3 and level 0, although level 9 was set before opening.
''' </summary>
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

    ' An unknown saved staff member opens the staff search; one with a password is asked for it, and a
    ' wrong one is refused and searched for again.
    <Fact>
    Sub Start_UnknownStaffSearchedAndPasswordAsked()
        Pick(2)
        Answer(Sub(frm) Password(frm, "1"))
        Answer(DialogResult.OK)
        Pick(2)
        Answer(Sub(frm) Password(frm, "1234"))
        OnScreen(Sub(frm)
                     Assert.Equal({"マスター検索", "パスワード", "パスワードが違います。担当者入力できません", "マスター検索", "パスワード"}, Said)
                     Assert.Equal("鈴木 花子", frm.CntHP.mcntHP_NAME(9))
                     Assert.Equal(2, glngIni担当者)
                 End Sub, "担当者", "0")
    End Sub

    Private Shared Sub Password(ByVal frm As Form, ByVal strPassWord As String)
        frm.Controls.OfType(Of TextBox).Single().Text = strPassWord
        frm.AcceptButton.PerformClick()
    End Sub

    <Fact>
    Sub End_F1ClosesAndSavesSignedInStaffAndLevel()
        OnScreen(Sub(frm)
                     Press(frm, Keys.F1)
                     Assert.True(frm.IsDisposed)
                     Dim xdcSetting As XDocument = XDocument.Load(Path.Combine(Folder, "Setting.xml"))
                     Assert.Equal("3", xdcSetting.Root.Element("担当者").Value)
                     Assert.Equal("0", xdcSetting.Root.Element("担当Level").Value)
                 End Sub, "担当者", "3", "担当Level", "9")
    End Sub

End Class
