Imports System.Reflection
Imports WindowsApplication1

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This is the text expected when the search matches nothing. Its leading spaces are part of
    ''' the comparison.
    ''' </summary>
    Const Signature = "                       Garberio Brivafen Creations."
    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        ' Timer t opens the search about a second after the start.
        Wait(1200)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Focus comes first, so the focus handler clears the placeholder before any text arrives. The
    ''' loop then assigns each prefix in turn, for example "M", "Mo", "Mod", so the change handlers
    ''' run once per keystroke, as they would during typing.
    ''' </summary>
    Private Sub Type(text As String)
        form.TextBox1.Focus()
        For i = 1 To text.Length
            form.TextBox1.Text = text.Substring(0, i)
        Next
    End Sub

    ''' <summary>
    ''' Focus leaves TextBox1 before the selection, so TextBox1 receives the picked term without
    ''' holding focus, as it would after a click elsewhere.
    ''' </summary>
    Private Sub Pick(term As String)
        form.s.Focus()
        form.s.SelectedItem = term
    End Sub

    <Fact>
    Sub Typing_MovesTheListToThePrefix_AndAKnownTermShowsItsDefinition()
        ' Three letters are enough for the selection to land on the first entry that starts with
        ' them.
        Type("Mod")
        Assert.Equal("Modem", form.s.SelectedItem)
        Type("Modem")
        Assert.StartsWith("A device that uses for Internet.", form.d.Text)
        ' A term whose block writes it back in the list's spelling raises no error box.
        Assert.Empty(Answer(Sub() Type("Minicomputer")))
        Assert.StartsWith("A mid-sized which", form.d.Text)
    End Sub

    <Fact>
    Sub Typing_TextThatStartsNoItem_SaysIncorrectItem_AndShowsTheSignature()
        Type("Modem")
        ' Typing "Qu" assigns "Q" and then "Qu", and across both steps exactly one message box is
        ' expected.
        Assert.Equal({"Incorrect Item Searched."}, Answer(Sub() Type("Qu")))
        Assert.Equal(Signature, form.d.Text)
    End Sub

    <Fact>
    Sub PickingATerm_PutsItInTheBox_AndShowsItsDefinition()
        Pick("Byte")
        Assert.Equal("Byte", form.TextBox1.Text)
        Assert.StartsWith("Bytes are used to measure RAM", form.d.Text)
    End Sub

    <Theory>
    <InlineData("IT", "ICT", "known as Information Communication Technology")>
    <InlineData("CRT monitor", "Monitor", "The Screen to display")>
    Sub PickingATerm_WhoseBlockRewritesIt_ShowsTheRewrittenTerm(term As String, shown As String, definition As String)
        ' For these terms the selected block writes a different spelling into TextBox1, so the
        ' text shown differs from the term that was picked.
        Pick(term)
        Assert.Equal(shown, form.TextBox1.Text)
        Assert.StartsWith(definition, form.d.Text)
    End Sub

    <Fact>
    Sub Placeholder_ClearsOnFocus_AndComesBackWhenLeftEmpty()
        ' Form1_Load focuses the box, which clears the placeholder it has just written.
        Assert.True(form.TextBox1.Focused)
        Assert.Equal("", form.TextBox1.Text)
        ' Moving focus away while the box is empty writes the placeholder back.
        form.s.Focus()
        Assert.Equal("<Search Text Here.>", form.TextBox1.Text)
    End Sub

    <Fact>
    Sub DefinitionBox_RefusesCtrlAndC()
        Dim warning = "Text Coping not allowed. All Rights Reserved."
        ' Ctrl+C and a bare Ctrl key press must each give the same single warning. The protected
        ' OnKeyDown is invoked by reflection, so no real keyboard input is needed.
        Assert.Equal({warning}, Answer(Sub() Raise(form.d, "OnKeyDown", New KeyEventArgs(Keys.C Or Keys.Control))))
        Assert.Equal({warning}, Answer(Sub() Raise(form.d, "OnKeyDown", New KeyEventArgs(Keys.ControlKey))))
    End Sub

    <Fact>
    Sub RightClick_OnTheDefinitionTheListOrTheForm_ShowsTheCreditsMenu()
        Dim shownOn As New List(Of Control)
        ' The menu shows until it is dismissed; each one is dismissed as soon as it is up.
        AddHandler form.g.Popup,
            Sub()
                shownOn.Add(form.g.SourceControl)
                ' Hide is looked up among ContextMenu's non-public methods. BeginInvoke delays the
                ' call until Popup has returned and the menu is open.
                form.BeginInvoke(New Action(Sub() GetType(ContextMenu).GetMethod("Hide", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.g, Nothing)))
            End Sub
        For Each c As Control In {form.d, form.s, form}
            ' Each control gets a right-button press at (20, 20), raised through its protected
            ' OnMouseDown.
            Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 20, 20, 0))
        Next
        ' SourceControl records which control each menu opened for, in the order the presses were
        ' raised.
        Assert.Equal({form.d, form.s, form}, shownOn)
    End Sub

    <Fact>
    Sub Signature_IsDrawnWithAMovingGradient()
        Dim before = Field(form, "intCurrentGradientShift")
        Wait(500)
        ' The private counter must differ after half a second of timer ticks.
        Assert.NotEqual(before, Field(form, "intCurrentGradientShift"))
    End Sub

    <Fact>
    Sub Closing_RunsTheClosingAnimation_AndEndsCleanly()
        form.Close()
        Assert.True(form.IsDisposed)
        ' After Close the field is read from the disposed form and must hold the value the closing
        ' code ends on.
        Assert.Equal(&H80000, Field(form, "winBlend"))
    End Sub
End Class
