Imports System.Data.OracleClient
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The tests' steps run on one thread with a message loop, as the program runs its screen. A timer
' there answers the dialogs that a step opens, in turn, and keeps what each one said.
Friend Module Ui

    Friend ReadOnly Folder As String = Application.StartupPath
    Friend ReadOnly Said As New List(Of String)

    Private ReadOnly mstrSetting As String = File.ReadAllText(Path.Combine(Folder, "Setting.xml"))
    Private ReadOnly mqueAnswers As New Queue(Of Action(Of Form))
    Private mctlHost As Control

    ' The thread touches no member of this module until its initialisation is over.
    Sub New()
        Dim ctlHost As New Control

        Using evtReady As New ManualResetEventSlim
            Dim thd As New Thread(Sub()
                                      Dim tmrAnswer As New Windows.Forms.Timer With {.Interval = 100}
                                      ctlHost.CreateControl()
                                      AddHandler tmrAnswer.Tick, AddressOf subAnswer
                                      tmrAnswer.Start()
                                      evtReady.Set()
                                      Application.Run()
                                  End Sub)
            thd.IsBackground = True
            thd.SetApartmentState(ApartmentState.STA)
            thd.Start()
            evtReady.Wait()
        End Using
        mctlHost = ctlHost
    End Sub

    ' Opens the screen as the program does, with the settings named changed in Setting.xml (name,
    ' value, ...), runs the step on it and closes it, and puts Setting.xml back; what the step
    ' throws is thrown here.
    Sub OnScreen(ByVal stp As Action(Of frmMT0320), ByVal ParamArray strSettings() As String)
        Run(Sub()
                Dim frm As frmMT0320 = OpenScreen(strSettings)
                Try
                    stp(frm)
                Finally
                    If Not frm.IsDisposed Then frm.Close()
                    File.WriteAllText(Path.Combine(Folder, "Setting.xml"), mstrSetting)
                End Try
            End Sub)
    End Sub

    Private Sub Run(ByVal stp As Action)
        Dim excStep As Exception = Nothing

        Said.Clear()
        mctlHost.Invoke(Sub()
                            Try
                                stp()
                            Catch ex As Exception
                                excStep = ex
                            End Try
                        End Sub)
        mqueAnswers.Clear()
        If excStep IsNot Nothing Then ExceptionDispatchInfo.Capture(excStep).Throw()
    End Sub

    Private Function OpenScreen(ByVal ParamArray strSettings() As String) As frmMT0320
        Dim xdcSetting As XDocument = XDocument.Parse(mstrSetting)
        Dim frm As frmMT0320
        Dim blnShown As Boolean = False

        For i As Integer = 0 To strSettings.Length - 1 Step 2
            xdcSetting.Root.SetElementValue(strSettings(i), strSettings(i + 1))
        Next
        xdcSetting.Save(Path.Combine(Folder, "Setting.xml"))
        gblnASP = False
        frm = New frmMT0320
        AddHandler frm.Shown, Sub() blnShown = True
        frm.Show()
        Do Until blnShown
            Application.DoEvents()
        Loop
        Return frm
    End Function

    ' The next dialog opened gets this answer; one with no answer waiting is closed.
    Sub Answer(ByVal answer As Action(Of Form))
        mqueAnswers.Enqueue(answer)
    End Sub

    Sub Answer(ByVal result As DialogResult)
        Answer(Sub(frm) frm.DialogResult = result)
    End Sub

    ' Answers the next master search or picker with a double-click on the row of that code, after a
    ' search for strFind in a picker.
    Sub Pick(ByVal lngCD As Long, Optional ByVal strFind As String = Nothing)
        Answer(Sub(frm)
                   If strFind IsNot Nothing Then
                       frm.Controls.OfType(Of TextBox).Single().Text = strFind
                       frm.Controls.OfType(Of Button).Single().PerformClick()
                   End If
                   Dim dgv As DataGridView = frm.Controls.OfType(Of DataGridView).Single()
                   Dim row As DataGridViewRow = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells(0).Value) = lngCD)
                   Raise(dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, row.Index))
               End Sub)
    End Sub

    ' Calls a control's protected event method, as the event itself would.
    Sub Raise(ByVal ctl As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(strMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
    End Sub

    Sub Press(ByVal ctl As Control, ByVal key As Keys)
        Raise(ctl, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ' Types text into a box and leaves it for another, as the user would.
    Sub Type(ByVal frm As Form, ByVal txt As TextBox, ByVal strText As String, ByVal ctlNext As Control)
        frm.ActiveControl = txt
        txt.Text = strText
        frm.ActiveControl = ctlNext
    End Sub

    ' Runs SQL of the tests' own on the stand-in database.
    Sub Sql(ByVal strSQL As String)
        Dim cnn As New OracleConnection With {.ConnectionString = XDocument.Parse(mstrSetting).Root.Element("オラクル").Value}

        cnn.Open()
        Try
            Dim cmd As New OracleCommand With {.CommandText = strSQL, .Connection = cnn}
            cmd.ExecuteReader().Close()
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub subAnswer(ByVal sender As Object, ByVal e As EventArgs)
        Dim frm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)

        If frm Is Nothing Then Return
        Dim fldText As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Said.Add(If(fldText Is Nothing, frm.Text, CStr(fldText.GetValue(frm))))
        If mqueAnswers.Count = 0 Then
            frm.Close()
        Else
            mqueAnswers.Dequeue()(frm)
        End If
    End Sub

End Module
