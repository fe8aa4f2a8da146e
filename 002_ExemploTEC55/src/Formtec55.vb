''' <summary>
''' Windows Forms front panel for a device: it opens the link in OpenTec55 when the form loads and
''' releases it in CloseTec55 when the form closes. In between, each button, check box or track bar
''' passes its current state straight to one module-level routine, such as DispStr, SetEcho or
''' BeepOn. The form keeps almost no state of its own. Echo and password both map to SetEcho, so
''' each of their handlers reads the other box before calling. The Numlock and Capslock toggles keep
''' their state in the button caption.
''' </summary>
Public Class Formtec55

    Private Sub Formtec55_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTec55()
    End Sub
    Private Sub Formtec55_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenTec55()
    End Sub

    'Menu
    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        ' Me.Close raises FormClosed, and that handler also calls CloseTec55, so this path reaches
        ' CloseTec55 twice.
        CloseTec55()
        Me.Close()
    End Sub
    Private Sub ResetarTEC55ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetarTEC55ToolStripMenuItem.Click
        ' Reset goes through dlltec55 directly rather than through a module-level wrapper like the
        ' other calls.
        dlltec55.Reset()
    End Sub

    'Display
    Private Sub btlimpadisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btlimpadisplay.Click
        FormFeed()
    End Sub
    Private Sub btpulalinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btpulalinha.Click
        LineFeed()
    End Sub
    Private Sub btbackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbackspace.Click
        BackSpace()
    End Sub
    Private Sub btposicaoinicial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btposicaoinicial.Click
        CarRet()
    End Sub
    Private Sub btenviatexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btenviatexto.Click
        DispStr(tbenviartexto.Text)
    End Sub
    Private Sub btposicaoxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btposicaoxy.Click
        ' Int converts the text to a number and rounds it down, so "3.7" becomes 3. Empty or
        ' non-numeric text raises an exception before GoToXY runs.
        GoToXY(Int(tbposx.Text), Int(tbposy.Text))
    End Sub

    Private Sub cbecodisplay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbecodisplay.CheckedChanged
        If cbecodisplay.Checked = True Then
            ' Turning echo on also carries the password box's state, so a checked password box
            ' keeps masking. IIf evaluates both branches and returns Object.
            SetEcho(1, IIf(cbsenha.Checked, 1, 0))
        Else
            ' Echo off clears both flags, even if the password box stays checked.
            SetEcho(0, 0)
        End If
    End Sub
    Private Sub cbtamanhofonte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtamanhofonte.CheckedChanged
        If cbtamanhofonte.Checked = True Then
            SetFontExtendida(1)
        Else
            SetFontExtendida(0)
        End If
    End Sub
    Private Sub trackbcontraste_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbcontraste.Scroll
        Contraste(Me.trackbcontraste.Value)
    End Sub
    Private Sub cbcursor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbcursor.CheckedChanged
        If cbcursor.Checked = True Then
            SetCursorON(1)
        Else
            SetCursorON(0)
        End If
    End Sub
    Private Sub cbsenha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbsenha.CheckedChanged
        If cbsenha.Checked = True Then
            ' A checked password box forces echo on even when the echo box is unchecked.
            SetEcho(1, 1)
        Else
            ' Echo and password share SetEcho: echo keeps the state of its own box.
            SetEcho(IIf(cbecodisplay.Checked, 1, 0), 0)
        End If
    End Sub
    Private Sub btdesenhardisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdesenhardisplay.Click


        ' Dim var(50) gives 51 slots (0 to 50). Only 0 to 49 are filled below, matching the count
        ' of 50 passed to DispGraph, so slot 50 stays zero.
        Dim var(50) As Byte

        var(0) = 255
        var(1) = 192
        var(2) = 160
        var(3) = 144
        var(4) = 136
        var(5) = 132
        var(6) = 130
        var(7) = 129
        var(8) = 129
        var(9) = 130
        var(10) = 132
        var(11) = 132
        var(12) = 132
        var(13) = 132
        var(14) = 132
        var(15) = 130
        var(16) = 129
        var(17) = 129
        var(18) = 130
        var(19) = 132
        var(20) = 136
        var(21) = 144
        var(22) = 160
        var(23) = 192
        var(24) = 255
        var(25) = 255
        var(26) = 3
        var(27) = 5
        var(28) = 9
        var(29) = 17
        var(30) = 33
        var(31) = 65
        var(32) = 129
        var(33) = 1
        var(34) = 1
        var(35) = 1
        var(36) = 1
        var(37) = 1
        var(38) = 1
        var(39) = 1
        var(40) = 1
        var(41) = 1
        var(42) = 129
        var(43) = 65
        var(44) = 33
        var(45) = 17
        var(46) = 9
        var(47) = 5
        var(48) = 3
        var(49) = 255

        ' DispGraph gets the byte count, the first element var(0) and the two sizing arguments 25
        ' and 16 as they stand.
        DispGraph(50, var(0), 25, 16)

    End Sub


    'Beep 
    Private Sub cbbeepcont_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbeepcont.CheckedChanged
        ' Each beep and repeat box maps Checked to 1 and unchecked to 0 for its routine, and the
        ' same holds for the handlers that follow.
        If cbbeepcont.Checked = True Then
            BeepOn(1)
        Else
            BeepOn(0)
        End If
    End Sub

    Private Sub cbbeeptec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbeeptec.CheckedChanged
        If cbbeeptec.Checked = True Then
            BeepKeyOn(1)
        Else
            BeepKeyOn(0)
        End If
    End Sub
    Private Sub cbrepeticao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbrepeticao.CheckedChanged
        If cbrepeticao.Checked = True Then
            SetAutoRepeat(1)
        Else
            SetAutoRepeat(0)
        End If
    End Sub

    'Numlock / Capslock

    Private Sub btNumlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNumlock.Click
        ' The caption is the only toggle state: "Habilita" means the next click enables and swaps
        ' the caption to "Desabilita". Any other caption is treated as enabled, so the next click
        ' disables.
        If btNumlock.Text = "Habilita" Then
            SetNumL(1)
            Me.btNumlock.Text = "Desabilita"
        Else
            SetNumL(0)
            Me.btNumlock.Text = "Habilita"
        End If
    End Sub

    Private Sub btCapslock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCapslock.Click
        If btCapslock.Text = "Habilita" Then
            SetCapsL(1)
            Me.btCapslock.Text = "Desabilita"
        Else
            SetCapsL(0)
            Me.btCapslock.Text = "Habilita"
        End If
    End Sub

    'Leitor de Cartao

    Private Sub cbleitorcartao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbleitorcartao.CheckedChanged
        If cbleitorcartao.Checked = True Then
            SetCard(1)
            ' Focus moves to tbcartao so that later keyboard input lands in that box.
            Me.tbcartao.Focus()
        Else
            SetCard(0)
        End If
    End Sub
    Private Sub tbcartao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbcartao.TextChanged

    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub


    Private Sub btenviarletra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btenviarletra.Click
        ' CByte reads the text as a number from 0 to 255, so "65" sends byte 65. Text such as "A",
        ' an empty box or "300" raises an exception, so a character cannot be typed directly.
        Call DispCh(CByte(Me.tbenviarletra.Text))
    End Sub

End Class
