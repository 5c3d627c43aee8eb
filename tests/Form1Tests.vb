' Works Form1 as a user would: controls are found by name, keys go through the control's own
' KeyDown, and dialogs and the MsgBox are answered from a timer while they are open.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so every
    ''' test starts from a freshly constructed form with an empty list and default mode.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form runs its Load handling and creates the control handles. DoEvents then
        ' drains the pending messages, so the form is fully set up before a test touches it; the
        ' focus check on ActiveControl relies on this.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too. An unknown name fails on the (0) index, and a wrong T
        ' fails on the cast, so a renamed control breaks the test loudly.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Raises a control's own protected event method, as a click or a key press does.
    Private Sub Raise(name As String, method As String, e As EventArgs)
        ' The method is looked up on Control but invoked on the real control, so the call
        ' dispatches to overrides. A RadioButton or CheckBox therefore changes its Checked state
        ' just as a user click would.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(Find(Of Control)(name), {e})
    End Sub

    Private Sub Click(name As String)
        Raise(name, "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Scan(eid As String)
        ' Appending one character at a time raises a text change per character, like a tag reader
        ' typing. The form acts on the fifteenth digit: fourteen digits leave the list empty, and
        ' the next one adds a row.
        For Each c As Char In eid
            Find(Of TextBox)("tbEID").AppendText(c)
        Next
    End Sub

    Private Sub Press(name As String, key As Keys)
        Raise(name, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Private Function Rows() As String()
        Return Find(Of ListBox)("lbLista").Items.Cast(Of String)().ToArray()
    End Function

    Private Function Count() As String
        Return Find(Of Label)("LbAntaliLista").Text
    End Function

    ' Starts a timer that answers the first other open form (a file dialog or the MsgBox) by
    ' typing path, when given, as the file name and clicking the button with the given caption.
    Private Sub Reply(button As String, Optional path As String = Nothing)
        ' A Forms timer ticks on the UI thread. The modal dialog's own message loop keeps it
        ' ticking while Click is still blocked, which is why Reply must be called before the Click
        ' that opens the dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d IsNot form)
                               If dialog Is Nothing Then Return
                               ' Stopping before acting makes the timer answer exactly one dialog.
                               t.Stop()
                               ' The editable combo box is taken to be the file name field; the
                               ' other combo boxes are drop-down lists.
                               If path IsNot Nothing Then dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               ' The caption must match exactly, so "Yes", "No", "Save", "Open"
                               ' and "Cancel" rely on the dialog's button texts.
                               dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub StartShowsCattleMode()
        Assert.Equal("StickReader v.1.1", form.Text)
        Assert.True(Find(Of RadioButton)("RbNot").Checked)
        Assert.True(Find(Of PictureBox)("pbCow").Visible)
        Assert.False(Find(Of PictureBox)("pbSheep").Visible)
    End Sub

    <Fact>
    Public Sub ScanInCattleModeSplitsAndListsTheTag()
        Scan("75201234567890")
        Assert.Empty(Rows())
        Scan("1")
        ' For example, 752 012345 6789 01 splits as the asserted country SE, PPN 123456,
        ' individual 7890 and check digit 1. Likewise 246 shows as FI, while 999 shows as 00.
        Assert.Equal({"SE", "123456", "7890", "1"},
                     {Find(Of Label)("lblLand").Text, Find(Of Label)("lblSEnr").Text, Find(Of Label)("lblIndivid").Text, Find(Of Label)("lblKsiffra").Text})
        Assert.Equal("Antal i lista:  1", Count())
        Assert.Equal("", Find(Of TextBox)("tbEID").Text)
        Scan("246012345678902")
        Scan("999012345678903")
        Assert.Equal({"SE 123456 7890 1", "FI 123456 7890 2", "00 123456 7890 3"}, Rows())
    End Sub

    <Fact>
    Public Sub SheepModeJoinsTheCheckDigitAndSwapsPictures()
        Click("RbFar")
        Assert.True(Find(Of PictureBox)("pbSheep").Visible)
        Assert.False(Find(Of PictureBox)("pbCow").Visible)
        Scan("752012345678901")
        ' In sheep mode the check digit is joined onto the individual number as 78901, and its own
        ' label is left blank.
        Assert.Equal({"SE 123456 78901"}, Rows())
        Assert.Equal("", Find(Of Label)("lblKsiffra").Text)
        Click("RbNot")
        Assert.True(Find(Of PictureBox)("pbCow").Visible)
        Assert.False(Find(Of PictureBox)("pbSheep").Visible)
    End Sub

    <Fact>
    Public Sub WeightModeAddsHeaderAndWeighedRows()
        Click("CbVikt")
        ' In weight mode a scan does not list the tag at once; focus moves to the weight box
        ' instead.
        Scan("752012345678901")
        Assert.Same(Find(Of TextBox)("TbVikt"), form.ActiveControl)
        Find(Of TextBox)("TbVikt").Text = "450"
        Click("BtnVikt")
        Scan("752012345678901")
        Press("TbVikt", Keys.Enter)
        Assert.Equal(2, Rows().Length)
        ' A second Enter with no new scan adds nothing. The final list holds only two weighed
        ' cattle rows, and TbVikt still holds 450.
        Press("TbVikt", Keys.Enter)
        Click("CbVikt")
        Click("RbFar")
        Click("CbVikt")
        Scan("752012345678901")
        Click("BtnVikt")
        ' Each weighing session begins with a header that matches the mode, and the count includes
        ' header lines.
        Assert.Equal({"Land;PPN;Individnr;Kontrollsiffra;Vikt;Enhet", "SE;123456;7890;1;450;kg", "SE;123456;7890;1;450;kg",
                      "Land;PPN;Individnr;Vikt;Enhet", "SE;123456;78901;450;kg"}, Rows())
        Assert.Equal("Antal i lista:  5", Count())
    End Sub

    <Fact>
    Public Sub SortToggles()
        Scan("752012345678901")
        Scan("246012345678902")
        ' Sorting is ascending by text, so FI comes before SE.
        Click("BtnSortera")
        Assert.Equal({"FI 123456 7890 2", "SE 123456 7890 1"}, Rows())
        Assert.Equal("Sortera inte", Find(Of Button)("BtnSortera").Text)
        Click("BtnSortera")
        Assert.False(Find(Of ListBox)("lbLista").Sorted)
        Assert.Equal("Sortera", Find(Of Button)("BtnSortera").Text)
    End Sub

    <Fact>
    Public Sub ClearAsksFirst()
        Scan("752012345678901")
        Reply("No")
        Click("BtnRensa")
        Assert.Single(Rows())
        Reply("Yes")
        Click("BtnRensa")
        Assert.Empty(Rows())
        Assert.Equal("Antal i lista:  0", Count())
    End Sub

    <Fact>
    Public Sub DeleteKeyRemovesSelectedRow()
        Scan("752012345678901")
        Scan("246012345678902")
        Find(Of ListBox)("lbLista").SelectedIndex = 0
        Press("lbLista", Keys.Delete)
        Assert.Equal({"FI 123456 7890 2"}, Rows())
        Assert.Equal("Antal i lista:  1", Count())
    End Sub

    <Fact>
    Public Sub SaveWritesOneRowALine()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Scan("752012345678901")
        Scan("246012345678902")
        Reply("Save", path)
        Click("BtnSparaLista")
        ' Every row ends with CRLF, including the last one.
        Assert.Equal("SE 123456 7890 1" & vbCrLf & "FI 123456 7890 2" & vbCrLf, IO.File.ReadAllText(path))
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub LoadAppendsEachLine()
        ' GetTempFileName creates the file, and it is overwritten here.
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, "SE 123456 7890 1" & vbCrLf & "FI 123456 7890 2" & vbCrLf)
        Scan("578012345678903")
        Reply("Open", path)
        Click("BtnOpenFile")
        ' Loaded lines are appended after the existing row in file order, and the count follows.
        Assert.Equal({"NO 123456 7890 3", "SE 123456 7890 1", "FI 123456 7890 2"}, Rows())
        Assert.Equal("Antal i lista:  3", Count())
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub CancelledDialogsChangeNothing()
        Scan("752012345678901")
        Reply("Cancel")
        Click("BtnOpenFile")
        Reply("Cancel")
        Click("BtnSparaLista")
        ' Cancelling either dialog leaves the list untouched.
        Assert.Equal({"SE 123456 7890 1"}, Rows())
    End Sub

    <Fact>
    Public Sub XEmptiesTheEidBox()
        Scan("7520")
        Click("btnX")
        Assert.Equal("", Find(Of TextBox)("tbEID").Text)
    End Sub
End Class
