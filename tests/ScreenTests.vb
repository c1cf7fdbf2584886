Imports Res = BluePelvevo3000.My.Resources.Resource

''' <summary>The screen's own controls, on a connected module.</summary>
Public Class ScreenTests
    Inherits Harness

    <Test> Public Sub RoleClickMovesTheGoldAndSetWritesIt()
        ' The module starts as copilot; clicking pilot turns it gold, copilot SlateGray, and the
        ' companion label names the copilot role; Set then writes 0000 to &0299.
        Connect("&0299=0001")
        Click(form.lblPilot)
        Assert.AreEqual({Color.Gold, Color.SlateGray}, {form.lblPilot.BackColor, form.lblCopilot.BackColor})
        Assert.AreEqual(Res.STR_COPILOT, form.lblpilcop.Text)
        Answer(Sub() form.btnSet.PerformClick())
        Assert.AreEqual("0000", Stored("&0299"))
        Click(form.lblCopilot)
        ' Switched back, the inactive pilot label is Gray, not SlateGray.
        Assert.AreEqual({Color.Gray, Color.Gold}, {form.lblPilot.BackColor, form.lblCopilot.BackColor})
        Assert.AreEqual(Res.STR_PILOT, form.lblpilcop.Text)
        Answer(Sub() form.btnSet.PerformClick())
        Assert.AreEqual("0001", Stored("&0299"))
    End Sub

    <Test> Public Sub TransmissionTypeClickIsShownAndWritten()
        Connect(RL)
        ' A priority click highlights only that button in Aquamarine and shows LblWarning; Set
        ' then stores 0001 in &029A.
        Click(form.rbuPriority)
        Assert.AreEqual({Color.Black, Color.Aquamarine, Color.Black}, {form.rbuFree.ForeColor, form.rbuPriority.ForeColor, form.rbuPrivate.ForeColor})
        Assert.IsTrue(form.LblWarning.Visible)
        Answer(Sub() form.btnSet.PerformClick())
        Assert.AreEqual("0001", Stored("&029A"))
    End Sub

    <Test> Public Sub MovingABarShowsItsLevelAndTheChange()
        Connect()
        ' Each tuple holds a bar, its level label, its change label, a new value and the expected
        ' texts; changes count from the read value, e.g. sidetone 3 (-72 dB) to 5 gives -60 dB and
        ' +12dB, HF 8 (0,0 dB) to 4 gives -12dB.
        For Each c In {(form.barVolumen_PELVEVO, form.Val_Vol_PELVEVO, form.lblchange_Volumen_PELVEVO, 12, "12,0 dB", "+6dB"),
                       (form.barSIDETONE, form.Val_SIDETONE, form.lblchange_SIDETONE, 5, "-60 dB", "+12dB"),
                       (form.barVox, form.Val_Vol_VOX, form.lblchange_Vol_VOX, 8, "-42 dB", "+12dB"),
                       (form.barVolumen_Tono, form.Val_Vol_Tono, form.lblchange_Vol_Tono, 3, "3,1 dB", "-5.5dB"),
                       (form.barVolumen_HF, form.Val_vol_HF, form.lblchange_Vol_HF, 4, "-12,0 dB", "-12dB"),
                       (form.barMIC_GAIN, form.Val_Mic_Gain, form.lblchange_Mic_Gain, 17, "6,0 dB", "+6dB"),
                       (form.barTotal_gain, form.Val_Total_Gain, form.lblchange_Total_Gain, 7, "24 dB", "-6dB")}
            ' The read value is kept so the bar can be put back, which must hide the change label
            ' again.
            Dim read As Integer = c.Item1.Value
            ' Hidden first so each bar is shown to raise the warning on its own.
            form.LblWarning.Visible = False
            c.Item1.Value = c.Item4
            Assert.AreEqual({c.Item5, c.Item6}, {c.Item2.Text, c.Item3.Text}, c.Item1.Name)
            Assert.IsTrue(c.Item3.Visible And form.LblWarning.Visible, c.Item1.Name)
            c.Item1.Value = read
            Assert.IsFalse(c.Item3.Visible, c.Item1.Name)
        Next
        Answer(Sub() form.btnExit.PerformClick())
        Connect(RL)
        form.barSIDETONE.Value = 8
        ' On the radio layout the sounds bar goes from 5 (-60 dB) to 7, giving -48 dB and +12dB.
        form.barSonidos.Value = 7
        Assert.AreEqual({"0,0 dB", "+6dB", "-48 dB", "+12dB"}, {form.Val_SIDETONE.Text, form.lblchange_SIDETONE.Text, form.Val_Sonidos.Text, form.lblchange_SONIDOS.Text})
    End Sub

    <Test> Public Sub GainBarsUnlockOnlyWhenConfirmed()
        Connect()
        Answer(Sub() Click(form.pic_lock), MsgBoxResult.No)
        Assert.IsFalse(form.barMIC_GAIN.Enabled Or form.barTotal_gain.Enabled)
        Answer(Sub() Click(form.pic_lock), MsgBoxResult.Yes)
        ' Messages(1) is the second question, the one answered Yes; its two resource lines are
        ' joined by vbCr.
        Assert.AreEqual(Res.MSG_UNLOCK_1 & vbCr & Res.MSG_UNLOCK_2, Messages(1))
        Assert.IsTrue(form.barMIC_GAIN.Enabled And form.barTotal_gain.Enabled And form.pic_unlock.Visible)
        Assert.IsFalse(form.pic_lock.Visible)
        ' Clicked without Answer, so relocking must open no message box or the test would block.
        Click(form.pic_unlock)
        Assert.IsFalse(form.barMIC_GAIN.Enabled Or form.barTotal_gain.Enabled Or form.pic_unlock.Visible)
        Assert.IsTrue(form.pic_lock.Visible)
    End Sub

    <Test> Public Sub EntryFiltersKeysAndChecksLeavingBoxes()
        Connect()
        form.txtPIN.Clear()
        ' The PIN box drops the letter but keeps the dot, and the LAP box drops G, giving 12.4 and
        ' 0AF9.
        TypeKeys(form.txtPIN, "12a.4")
        form.txtLap_P.Clear()
        TypeKeys(form.txtLap_P, "0AFG9")
        Assert.AreEqual({"12.4", "0AF9"}, {form.txtPIN.Text, form.txtLap_P.Text})
        form.txtPIN.Text = "123456789"
        ' A nine-digit PIN is refused on leaving with MSG_LAPRANGO and focus stays in the PIN box;
        ' eight nines pass without a new message.
        Leave(form.txtPIN, form.txtLap_P)
        Assert.AreEqual(Res.MSG_LAPRANGO, Messages.Single())
        Assert.AreSame(form.txtPIN, form.ActiveControl)
        form.txtPIN.Text = "99999999"
        Leave(form.txtPIN, form.txtLap_P)
        Assert.AreEqual(1, Messages.Count)
        form.txtUap_P.Text = "AB"
        form.txtNAP.Text = "0001"
        ' A changed NAP is put back to the read 1D27 when left, while UAP_P keeps AB until it is
        ' left itself, when it becomes 00.
        Leave(form.txtNAP, form.txtLAP)
        Assert.AreEqual({"1D27", "AB"}, {form.txtNAP.Text, form.txtUap_P.Text})
        Leave(form.txtUap_P, form.txtNap_P)
        Leave(form.txtNap_P, form.txtLap_R)
        Assert.AreEqual({"00", "1D27"}, {form.txtUap_P.Text, form.txtNap_P.Text})
    End Sub

    <Test> Public Sub PresetsLoadTheirFileWhenConfirmed()
        Connect()
        Dim buttons() As Button = {form.btnPredeterminar0, form.btnPredeterminar1, form.btnPredeterminar2, form.btnPredeterminar3}
        Dim questions() As String = {Res.MSG_DEFAULT1_0, Res.MSG_DEFAULT1_1, Res.MSG_DEFAULT1_2, Res.MSG_DEFAULT1_3}
        Dim pins() As String = {"0000", "1111", "1234", "4321"}
        Dim volumes() As Integer = {8, 12, 10, 14}
        For n As Integer = 0 To 3
            ' Each preset loads after a Yes to its three-line question; the arrays hold each
            ' preset's PIN and PELVEVO value, and preset 0 also selects CVC filter 1.
            Answer(Sub() Click(buttons(n)), MsgBoxResult.Yes)
            Assert.AreEqual(questions(n) & vbCr & Res.MSG_DEFAULT2 & vbCr & Res.MSG_DEFAULT3, Messages.Last())
            Assert.AreEqual({pins(n), volumes(n)}, {form.txtPIN.Text, form.barVolumen_PELVEVO.Value}, "preset " & n)
            Assert.AreEqual(Color.Gold, buttons(n).BackColor, "preset " & n)
            If n = 0 Then Assert.AreEqual({Color.Gold, Color.DarkGray}, {form.lblCVC1.BackColor, form.lblCVC2.BackColor})
        Next
        form.txtPIN.Text = "2222"
        ' A No keeps the edited PIN 2222 and the volume 14 from preset 3.
        Answer(Sub() Click(form.btnPredeterminar1), MsgBoxResult.No)
        Assert.AreEqual({"2222", 14}, {form.txtPIN.Text, form.barVolumen_PELVEVO.Value})
        ' A file written without whitespace between its elements.
        File.WriteAllText("BN3000_preset1.xml", "<BN3000><BN3000PIN_MOVIL>7777</BN3000PIN_MOVIL><VOLUMEN_PELVEVO>4</VOLUMEN_PELVEVO><VOLUMEN_HF>5</VOLUMEN_HF></BN3000>")
        Answer(Sub() Click(form.btnPredeterminar1), MsgBoxResult.Yes)
        Assert.AreEqual({"7777", 4, 5}, {form.txtPIN.Text, form.barVolumen_PELVEVO.Value, form.barVolumen_HF.Value})
        ' The mark is cleared by hand so that only the Set and Read that follow can make preset 1
        ' gold again.
        form.btnPredeterminar1.BackColor = Color.DarkGray
        Answer(Sub() form.btnSet.PerformClick())
        Answer(Sub() form.btnRead.PerformClick())
        Assert.AreEqual(Color.Gold, form.btnPredeterminar1.BackColor)
    End Sub

    <Test> Public Sub PresetOfRadioLinkModuleLoadsRadioElements()
        Connect(RL)
        Answer(Sub() Click(form.btnPredeterminar3), MsgBoxResult.Yes)
        Assert.AreEqual({12, 12, 14}, {form.barVolumen_PELVEVO.Value, form.barSIDETONE.Value, form.barSonidos.Value})
        Assert.AreEqual(Color.Gold, form.lblRadio.BackColor)
    End Sub

    <Test> Public Sub CvcFilterClickIsMarkedAndWritten()
        Connect()
        ' Choosing a filter marks it gold and disables its label, leaving the others clickable.
        Click(form.lblCVC1)
        Assert.AreEqual({Color.Gold, Color.DarkGray}, {form.lblCVC1.BackColor, form.lblCVC2.BackColor})
        Assert.IsFalse(form.lblCVC1.Enabled)
        Assert.IsTrue(form.lblCVC2.Enabled)
        Answer(Sub() form.btnSet.PerformClick())
        Assert.AreEqual({"0001 0002 0003", "00A0 00B0", "1000 2000 3000 4000"}, {Stored("&0293"), Stored("&0294"), Stored("&0295")})
        ' Elements set to 0 leave their keys out of the store after Set, as &0294 and &0295 show.
        File.WriteAllText("BN3000_cvc3.xml", "<BN3000><PSKEY_USR09>7FFF 8000 FFFF</PSKEY_USR09><PSKEY_USR10>0</PSKEY_USR10><PSKEY_USR11>0</PSKEY_USR11></BN3000>")
        Click(form.lblCVC3)
        Answer(Sub() form.btnSet.PerformClick())
        Assert.AreEqual({"7FFF 8000 FFFF", Nothing, Nothing}, {Stored("&0293"), Stored("&0294"), Stored("&0295")})
    End Sub

    <Test> Public Sub CvcHelpShowsEachFiltersFigures()
        Connect()
        For Each help As LinkLabel In {form.lblhelpCVC1, form.lblhelpCVC2, form.lblhelpCVC3}
            ' OnLinkClicked is protected, so it is invoked by reflection with the label's first
            ' link; each help box is answered OK.
            Answer(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(help, {New LinkLabelLinkClickedEventArgs(help.Links(0))}))
        Next
        StringAssert.Contains("Noise Cancellation 100%", Messages(0))
        StringAssert.Contains("Noise Cancellation 90%", Messages(1))
        StringAssert.Contains("Noise Cancellation 80%", Messages(2))
    End Sub

    ''' <summary>Each key goes through the box's KeyPress; a key left unhandled lands in the box.</summary>
    Private Shared Sub TypeKeys(ByVal box As TextBox, ByVal keys As String)
        For Each key As Char In keys
            Dim e As New KeyPressEventArgs(key)
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
            ' A key the handler leaves unhandled is appended as the box would take it; a handled
            ' one is dropped.
            If Not e.Handled Then box.AppendText(key)
        Next
    End Sub

    ''' <summary>Focus goes from the box to the next one, as a Tab or a click would move it.</summary>
    Private Sub Leave(ByVal box As TextBox, ByVal nextBox As Control)
        ' Focus goes to the box first so the move makes it leave; the move runs under Answer
        ' because leaving may open a message box.
        box.Focus()
        Answer(Sub() nextBox.Focus())
    End Sub

End Class
