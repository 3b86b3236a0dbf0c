''' <summary>
''' Runs Dia_MsgBox as a real modal dialog and checks, for each mode, which controls are visible and
''' what 戻り値 and 同処理適用フラグ hold once it closes. Every test goes through ShowAndPress, which acts from
''' inside the box's Shown event so that the form is on screen when visibility is read, and closes
''' it from there so that ShowDialog returns. Properties are set before ShowAndPress, and results
''' are read after it returns, while still inside the Using block.
''' </summary>
Public Class Dia_MsgBoxTests

    ''' <summary>
    ''' Shows the box as a dialog. Once it is shown, notes the names of the visible controls, lets
    ''' userAction act on the controls, then presses the named button, or closes the box when the name
    ''' is Nothing. A guard timer closes a box that is still open after five seconds, and fails the test.
    ''' </summary>
    Private Shared Function ShowAndPress(box As Dia_MsgBox, button As String,
                                         Optional userAction As Action(Of Control.ControlCollection) = Nothing) As List(Of String)
        Dim visible As New List(Of String)
        ' Only the guard's Tick sets this, so the assertion after ShowDialog fails exactly when
        ' the box needed the timer to close.
        Dim stillOpen = False
        ' A Timer with Tick and Interval is the WinForms timer, so its Tick runs on the dialog's
        ' own message loop and can call box.Close there.
        Using guard As New Timer With {.Interval = 5000}
            AddHandler guard.Tick, Sub()
                                       stillOpen = True
                                       box.Close()
                                   End Sub
            AddHandler box.Shown, Sub()
                                      ' Starting the guard here means the five seconds count from
                                      ' when the box is displayed.
                                      guard.Start()
                                      ' Visibility is captured before userAction runs, so anything
                                      ' userAction changes does not alter the returned list.
                                      visible.AddRange(From c As Control In box.Controls Where c.Visible Select c.Name)
                                      If userAction IsNot Nothing Then userAction(box.Controls)
                                      If button Is Nothing Then
                                          box.Close()
                                      Else
                                          DirectCast(box.Controls(button), Button).PerformClick()
                                      End If
                                  End Sub
            box.ShowDialog()
        End Using
        Assert.False(stillOpen, "the box stayed open")
        Return visible
    End Function

    <Fact>
    Public Sub OkNotice_ShowsMessageAndOkAlone_OkClosesWithStsOk()
        Using box As New Dia_MsgBox()
            box.MODE = EN_MODE.OK_ONLY
            box.MSG = "処理が完了しました。"
            Dim visible = ShowAndPress(box, "btn_OK")
            ' Both sides are sorted so the check does not depend on the order of the Controls
            ' collection.
            Assert.Equal({"lbl_Msg", "btn_OK"}.OrderBy(Function(n) n), visible.OrderBy(Function(n) n))
            Assert.Equal("処理が完了しました。", box.Controls("lbl_Msg").Text)
            Assert.Equal(EN_BTN_STS.STS_OK, box.戻り値)
        End Using
    End Sub

    <Theory>
    <InlineData("btn_Yes", EN_BTN_STS.STS_YES)>
    <InlineData("btn_No", EN_BTN_STS.STS_NO)>
    Public Sub YesNoQuestion_ShowsYesAndNo_EachButtonGivesItsResult(button As String, expected As EN_BTN_STS)
        Using box As New Dia_MsgBox()
            box.MODE = EN_MODE.YesNo
            box.MSG = "保存しますか？"
            Dim visible = ShowAndPress(box, button)
            Assert.Equal({"lbl_Msg", "btn_Yes", "btn_No"}.OrderBy(Function(n) n), visible.OrderBy(Function(n) n))
            Assert.Equal(expected, box.戻り値)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyToAll_HiddenUntilAssigned_UserTickIsReadAfterClose()
        Using box As New Dia_MsgBox()
            box.MODE = EN_MODE.YesNo
            ' With 同処理適用フラグ never assigned, the checkbox must not be visible.
            Assert.DoesNotContain("Chk_同処理適用Flg", ShowAndPress(box, "btn_No"))
        End Using
        ' Starting at True means Assert.False(tickShown) passes only if the lambda really read an
        ' unticked checkbox.
        Dim tickShown As Boolean = True
        Using box As New Dia_MsgBox()
            box.MODE = EN_MODE.YesNo
            box.同処理適用フラグ = False
            Dim visible = ShowAndPress(box, "btn_Yes",
                                       Sub(controls)
                                           Dim check = DirectCast(controls("Chk_同処理適用Flg"), CheckBox)
                                           tickShown = check.Checked
                                           check.Checked = True
                                       End Sub)
            Assert.Contains("Chk_同処理適用Flg", visible)
            Assert.False(tickShown)
            ' The tick set in the lambda must come back through 同処理適用フラグ after the Yes click
            ' closes the box.
            Assert.True(box.同処理適用フラグ)
            Assert.Equal(EN_BTN_STS.STS_YES, box.戻り値)
        End Using
    End Sub

    <Fact>
    Public Sub ModeOutsideEnum_ShowsNoButton_ClosedWithoutPressReportsStsOk()
        Using box As New Dia_MsgBox()
            ' CType accepts any integer, so this builds an EN_MODE value outside the enum's named
            ' members.
            box.MODE = CType(7, EN_MODE)
            ' Nothing makes ShowAndPress close the box without pressing a button; 戻り値 is then
            ' expected to be STS_OK.
            Dim visible = ShowAndPress(box, Nothing)
            Assert.Equal({"lbl_Msg"}, visible)
            Assert.Equal(EN_BTN_STS.STS_OK, box.戻り値)
        End Using
    End Sub

End Class
