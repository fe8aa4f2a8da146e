Imports System.Reflection
Imports System.Windows.Forms
Imports Exemplo_TEC55
Imports Xunit

Public Class Formtec55Tests
    Implements IDisposable

    ''' <summary>
    ''' The whole line expected from the draw button, split over two string parts; its numbers are
    ''' compared exactly as written.
    ''' </summary>
    Const Figure = "DispGraph 50 25 16 255 192 160 144 136 132 130 129 129 130 132 132 132 132 132 130 129 129 130 132 136 144 160 192 255 " &
        "255 3 5 9 17 33 65 129 1 1 1 1 1 1 1 1 1 129 65 33 17 9 5 3 255"

    ReadOnly form As Formtec55
    ReadOnly opened As String()

    Sub New()
        Clear()
        form = Started()
        ' Only StartOpensTheKeyboard checks these startup lines.
        opened = Lines()
        ' Without this second Clear, the startup's OpenTec55 line would appear first in every
        ' other test's Lines().
        Clear()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Sub StartOpensTheKeyboard()
        Assert.Equal({"OpenTec55"}, opened)
    End Sub

    <Theory>
    <InlineData("ResetarTEC55ToolStripMenuItem", "Reset")>
    <InlineData("SairToolStripMenuItem", "CloseTec55", "CloseTec55")>
    Sub MenuItemsSendTheirCalls(item As String, ParamArray calls As String())
        ' The items sit in the dropdown of MenuToolStripMenuItem, not directly on the strip.
        CType(Find(Of MenuStrip)(form, "MenuStrip1").Items("MenuToolStripMenuItem"), ToolStripMenuItem).DropDownItems(item).PerformClick()
        Assert.Equal(calls, Lines())
        ' Only the exit item may dispose the form; reset must leave it open.
        Assert.Equal(item = "SairToolStripMenuItem", form.IsDisposed)
    End Sub

    <Theory>
    <InlineData("btlimpadisplay", "FormFeed")>
    <InlineData("btpulalinha", "LineFeed")>
    <InlineData("btbackspace", "BackSpace")>
    <InlineData("btposicaoinicial", "CarRet")>
    <InlineData("btdesenhardisplay", Figure)>
    Sub ButtonsSendTheirCall(button As String, line As String)
        Find(Of Button)(form, button).PerformClick()
        Assert.Equal({line}, Lines())
    End Sub

    <Theory>
    <InlineData("tbenviartexto", "Olá mundo", "btenviatexto", "DispStr Olá mundo")>
    <InlineData("tbenviarletra", "65", "btenviarletra", "DispCh A")>
    Sub BoxesSendTheirText(box As String, text As String, button As String, line As String)
        ' For the letter box the text is a character code: "65" becomes "DispCh A".
        Find(Of TextBox)(form, box).Text = text
        Find(Of Button)(form, button).PerformClick()
        Assert.Equal({line}, Lines())
    End Sub

    <Fact>
    Sub PositionSendsBothNumbers()
        Find(Of TextBox)(form, "tbposx").Text = "3"
        Find(Of TextBox)(form, "tbposy").Text = "5"
        Find(Of Button)(form, "btposicaoxy").PerformClick()
        Assert.Equal({"GoToXY 3 5"}, Lines())
    End Sub

    <Fact>
    Sub LetterThatIsNoNumberThrowsAndSendsNothing()
        Find(Of TextBox)(form, "tbenviarletra").Text = "A"
        ' Text that is not a number makes the click throw, and the empty log shows the throw comes
        ' before anything is sent.
        Assert.Throws(Of InvalidCastException)(Sub() Find(Of Button)(form, "btenviarletra").PerformClick())
        Assert.Empty(Lines())
    End Sub

    <Fact>
    Sub ContrastSliderSendsItsValue()
        Dim slider = Find(Of TrackBar)(form, "trackbcontraste")
        slider.Value = 10
        ' Setting Value does not raise Scroll, so the protected OnScroll is invoked by reflection,
        ' as a user drag would do.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(slider, {EventArgs.Empty})
        Assert.Equal({"Contraste 10"}, Lines())
    End Sub

    <Theory>
    <InlineData("cbecodisplay", "SetEcho 1 0", "SetEcho 0 0")>
    <InlineData("cbsenha", "SetEcho 1 1", "SetEcho 0 0")>
    <InlineData("cbcursor", "SetCursorON 1", "SetCursorON 0")>
    <InlineData("cbtamanhofonte", "SetFontExtendida 1", "SetFontExtendida 0")>
    <InlineData("cbbeepcont", "BeepOn 1", "BeepOn 0")>
    <InlineData("cbbeeptec", "BeepKeyOn 1", "BeepKeyOn 0")>
    <InlineData("cbrepeticao", "SetAutoRepeat 1", "SetAutoRepeat 0")>
    <InlineData("cbleitorcartao", "SetCard 1", "SetCard 0")>
    Sub BoxesSwitchOnAndOff(box As String, [on] As String, off As String)
        Dim check = Find(Of CheckBox)(form, box)
        check.Checked = True
        ' Unchecking must log the off line after the on line; the echo and password boxes both
        ' switch off with "SetEcho 0 0".
        check.Checked = False
        Assert.Equal({[on], off}, Lines())
    End Sub

    <Fact>
    Sub CardReaderFocusesTheCardBox()
        Find(Of CheckBox)(form, "cbleitorcartao").Checked = True
        ' Focused can only become true because Started showed the form.
        Assert.True(Find(Of TextBox)(form, "tbcartao").Focused)
    End Sub

    <Theory>
    <InlineData("btNumlock", "SetNumL")>
    <InlineData("btCapslock", "SetCapsL")>
    Sub LockButtonsToggleAndShowTheNextAction(button As String, [call] As String)
        Dim lockButton = Find(Of Button)(form, button)
        lockButton.PerformClick()
        ' After each click the caption names the next action: Desabilita once the lock is on,
        ' Habilita once it is off again.
        Assert.Equal("Desabilita", lockButton.Text)
        lockButton.PerformClick()
        Assert.Equal("Habilita", lockButton.Text)
        Assert.Equal({[call] & " 1", [call] & " 0"}, Lines())
    End Sub

End Class
