' Printing the list on the SATO printer's stand-in, the layout utility, and data-file mode.
Public Class PrintTests

    ''' <summary>
    ''' The labels come out in this text file, and Labels reads it back; each print test deletes it
    ''' first so that it reads only its own run's output.
    ''' </summary>
    Private Shared ReadOnly Printed As String = Path.Combine(Path.GetTempPath(), "MT0320_SATO.txt")

    ' A department row of 15 at 1980 yen, then a staff row of 2 in two copies.
    Private Shared Sub AddTwoRows(ByVal frm As frmMT0320)
        ' Type leaves each box for the next control, so the department name is looked up before 登録
        ' adds the row.
        Type(frm, frm.txtBUMON, "15", frm.txtPRICE)
        Type(frm, frm.txtPRICE, "1980", frm.txtMAISUU)
        frm.btn登録.PerformClick()
        ' Tab 4 holds the staff code box; the 2 typed into txtMAISUU becomes that row's copies,
        ' which the output shows as COPIES=2.
        frm.TabControl1.SelectedIndex = 4
        Type(frm, frm.txtTanto, "2", frm.txtMAISUU)
        Type(frm, frm.txtMAISUU, "2", frm.btn登録)
        frm.btn登録.PerformClick()
    End Sub

    Private Shared Function Labels() As String
        ' Gives "" when nothing was printed, so a missing file fails on content; the application
        ' folder is cut out so layout paths compare as "\Label\...".
        Return If(File.Exists(Printed), File.ReadAllText(Printed).Replace(Folder, ""), "")
    End Function

    ' F9, F6, a click on 削除, F1 and closing the window, once a label is out, change nothing in the
    ' run.
    <Fact>
    Sub Print_F12AsksThenPrintsEachRowsCopiesThroughItsLayout()
        ' File.Delete does not throw on a missing file, so a first run needs no check.
        File.Delete(Printed)
        OnScreen(Sub(frm)
                     ' Ticks every 10 ms; the first tick with a nonzero progress bar means a label
                     ' is out, and the timer stops so the keys go only once.
                     Dim tmrDuring As New Timer With {.Interval = 10}
                     AddHandler tmrDuring.Tick, Sub()
                                                    If frm.ProgressBar1.Value = 0 Then Return
                                                    tmrDuring.Stop()
                                                    Press(frm, Keys.F9)
                                                    Press(frm, Keys.F6)
                                                    Raise(frm.dgvTAG, "OnCellClick", New DataGridViewCellEventArgs(7, 0))
                                                    Press(frm, Keys.F1)
                                                    frm.Close()
                                                End Sub
                     AddTwoRows(frm)
                     Answer(Sub(dlg)
                                dlg.DialogResult = DialogResult.Yes
                                ' Starting the timer only in the answer to the confirmation keeps
                                ' it from firing before printing begins.
                                tmrDuring.Start()
                            End Sub)
                     Press(frm, Keys.F12)
                     ' Press returns only when F12's work is done, so by now the timer has fired
                     ' or never will.
                     tmrDuring.Dispose()
                     ' The keys and Close left the run as it was: the form is alive, only the one
                     ' question was said, and both rows were counted.
                     Assert.False(frm.IsDisposed)
                     Assert.Equal({"登録されたタグを発行します。よろしいですか？　"}, Said)
                     Assert.Equal(2, frm.ProgressBar1.Value)
                 End Sub)
        ' One record per row with its count in COPIES, not one record per copy; the staff row has
        ' no UKINS line and carries the staff name in BUMON_NM.
        Assert.Equal("PRINTER=SATO_LABEL" & vbLf & "LAYOUT=\Label\1_BUMON.mllay" & vbLf & "COPIES=1" & vbLf & "BUMON=15" & vbLf & "BUMON_NM=紳士服" & vbLf &
                     "UKINS=1980" & vbLf & "JAN=2000150019806" & vbLf & vbLf &
                     "PRINTER=SATO_LABEL" & vbLf & "LAYOUT=\Label\2_TANTO.mllay" & vbLf & "COPIES=2" & vbLf & "BUMON=2" & vbLf & "BUMON_NM=鈴木 花子" & vbLf &
                     "JAN=2100000000029" & vbLf & vbLf, Labels())
    End Sub

    <Fact>
    Sub TestPrint_F9PrintsFirstRowOnceWithoutAsking()
        File.Delete(Printed)
        OnScreen(Sub(frm)
                     AddTwoRows(frm)
                     ' With the department row removed, the staff row becomes the first row.
                     frm.dgvTAG.Rows.RemoveAt(0)
                     Press(frm, Keys.F9)
                     ' F9 asks nothing, unlike F12.
                     Assert.Empty(Said)
                 End Sub)
        ' COPIES=1 although this row was entered with 2 copies.
        Assert.Contains("COPIES=1" & vbLf & "BUMON=2" & vbLf, Labels())
        Assert.DoesNotContain("BUMON=15", Labels())
    End Sub

    ' No printer, nothing to print, "No" to the question, a printer that fails its first label (the
    ' rest are left), and a layout naming a field a tag lacks (that row alone is skipped).
    <Fact>
    Sub Print_Refusals()
        File.Delete(Printed)
        ' A layout that names JAN and PRICE, given to the department row further down.
        File.WriteAllLines(Path.Combine(Folder, "Label", "9_BAD.mllay"), {"MT0320 test layout", "JAN", "PRICE"})
        Try
            OnScreen(Sub(frm)
                         ' The list is still empty: only the no-rows message, and no question.
                         Press(frm, Keys.F12)
                         AddTwoRows(frm)
                         ' The answer No stops the run after the question is said, and nothing is
                         ' printed.
                         Answer(DialogResult.No)
                         Press(frm, Keys.F12)
                         ' A folder at the output file's path makes the first label fail to write;
                         ' the progress bar stays 0.
                         Directory.CreateDirectory(Printed)
                         Answer(DialogResult.Yes)
                         Press(frm, Keys.F12)
                         Assert.Equal(0, frm.ProgressBar1.Value)
                         Directory.Delete(Printed)
                         ' Only this row gets the bad layout; the staff row keeps its own and is
                         ' printed.
                         frm.dgvTAG.Rows(0).Cells("LAYOUT").Value = "9_BAD.mllay"
                         Answer(DialogResult.Yes)
                         Press(frm, Keys.F12)
                         ' With no printer listed, F12 refuses before it asks anything.
                         frm.cboPrinter.Items.Clear()
                         Press(frm, Keys.F12)
                         Assert.Equal({"印刷する行がありません。 処理を中止します。",
                                       "登録されたタグを発行します。よろしいですか？　",
                                       "登録されたタグを発行します。よろしいですか？　",
                                       "プリンター 出力エラー。2",
                                       "登録されたタグを発行します。よろしいですか？　",
                                       "2000150019806 レイアウトの作成に失敗しました。2",
                                       "プリンターが在りません、プリンタドライバーを確認して下さい。"}, Said)
                     End Sub)
        Finally
            ' Runs even when an assert fails, so later tests find neither the folder nor the extra
            ' layout.
            If Directory.Exists(Printed) Then Directory.Delete(Printed)
            File.Delete(Path.Combine(Folder, "Label", "9_BAD.mllay"))
        End Try
        ' The department row never got out: first the No, then the write failure, then its bad
        ' layout.
        Assert.DoesNotContain("BUMON=15", Labels())
        Assert.Contains("BUMON=2" & vbLf, Labels())
    End Sub

    <Fact>
    Sub LayoutUtility_F4RunsLKanriOrSaysItIsMissing()
        Dim strUtility As String = Path.Combine(Folder, "Label", "LKanri.exe")
        Dim strListed As String = Path.Combine(Path.GetTempPath(), "LKanri.txt")
        ' LKanri.txt in the temp folder is read after the utility runs; it is deleted first so an
        ' old listing cannot pass.
        File.Delete(strListed)
        OnScreen(Sub(frm)
                     Press(frm, Keys.F4)
                     Assert.Empty(Said)
                     ' The listing names 6_SYOHN.mllay, so the utility really ran; nothing was
                     ' said.
                     Assert.Contains("6_SYOHN.mllay", File.ReadAllLines(strListed))
                     ' Renaming the executable makes F4 find nothing, and the Finally puts it back
                     ' even if that Press throws.
                     File.Move(strUtility, strUtility & ".away")
                     Try
                         Press(frm, Keys.F4)
                     Finally
                         File.Move(strUtility & ".away", strUtility)
                     End Try
                     Assert.Equal({"アプリケーション LKanri.exe がありません"}, Said)
                 End Sub)
    End Sub

    ' SYS_TYPE 1: the client's folder is checked at the start, its layouts are listed, and F12
    ' writes the list there, a line a row; a folder gone by then is said.
    <Fact>
    Sub DataFile_F12WritesRowsToClientFolder()
        Const C_CLIENT As String = "/tsclient/c/MATE/Label"
        Dim strWritten() As String = Nothing

        ' Start with no client folder, so the first opening reports it missing and says nothing
        ' else.
        If Directory.Exists("/tsclient") Then Directory.Delete("/tsclient", True)
        OnScreen(Sub(frm) Assert.Equal({"ご使用のＰＣに、必要なフォルダー(C:\MATE\LABEL)が見つかりません。" & vbCrLf & "               ご確認下さい"}, Said),
                 "SYS_TYPE", "1")
        Directory.CreateDirectory(C_CLIENT)
        ' Only two layouts are copied, which is why cboLayout部門 lists 2 items.
        File.Copy(Path.Combine(Folder, "Label", "1_BUMON.mllay"), Path.Combine(C_CLIENT, "1_BUMON.mllay"))
        File.Copy(Path.Combine(Folder, "Label", "2_TANTO.mllay"), Path.Combine(C_CLIENT, "2_TANTO.mllay"))
        Try
            OnScreen(Sub(frm)
                         Assert.Equal("特殊タグファイル 作成", frm.CntHP.mcntHP_NAME(0))
                         Assert.Equal("データ作成", frm.btn12.Text)
                         Assert.Equal(2, frm.cboLayout部門.Items.Count)
                         AddTwoRows(frm)
                         Answer(DialogResult.Yes)
                         Press(frm, Keys.F12)
                         Assert.Equal(2, frm.ProgressBar1.Value)
                         ' Read before the folder is deleted; the assert on it runs after the
                         ' screen is closed.
                         strWritten = File.ReadAllLines(Path.Combine(C_CLIENT, "MT0320Tag.Dat"))
                         ' With the folder gone, the second F12 still asks, then reports that the
                         ' file could not be written.
                         Directory.Delete("/tsclient", True)
                         Answer(DialogResult.Yes)
                         Press(frm, Keys.F12)
                         Assert.Equal({"登録されたデータファイルを作成します。よろしいですか？　", "登録されたデータファイルを作成します。よろしいですか？　",
                                       "データファイルに書き込めませんでした。 処理を中止します。"}, Said)
                     End Sub, "SYS_TYPE", "1")
            ' One line per row; unlike printing, the copies field holds the 2 as typed, and the
            ' staff row's amount is 0.
            Assert.Equal({"部門,1_BUMON.mllay,15,紳士服,1980,2000150019806,1,削除,,,,,,,,,,,,,,,",
                          "担当者,2_TANTO.mllay,2,鈴木 花子,0,2100000000029,2,削除,,,,,,,,,,,,,,,"}, strWritten)
        Finally
            If Directory.Exists("/tsclient") Then Directory.Delete("/tsclient", True)
        End Try
    End Sub

End Class
