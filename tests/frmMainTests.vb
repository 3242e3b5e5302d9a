<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmMain as the program shows it. Run under stubs/run: its drive is what "Burn to" lists.
''' </summary>
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own shown frmMain and its
    ''' own temp image, and Dispose releases both.
    ''' </summary>
    Private ReadOnly form As New frmMain
    Private ReadOnly image As String = Path.GetTempFileName()

    Public Sub New()
        ' The image is 2048 zero bytes, which is why the burn tests expect a "2048 bytes" line and
        ' a copied file of that length.
        File.WriteAllBytes(image, New Byte(2047) {})
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        File.Delete(image)
    End Sub

    ''' <summary>
    ''' Searches the whole control tree, so controls nested in panels are found. An unknown name
    ''' gives an empty array, and the (0) index then throws rather than returning Nothing.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Both levels are looked up by each item's Name key, and PerformClick raises Click as if the
    ''' user had chosen the item.
    ''' </summary>
    Private Sub ClickMenu(ByVal menu As String, ByVal item As String)
        Dim top = DirectCast(form.MainMenuStrip.Items(menu), ToolStripMenuItem)
        top.DropDownItems(item).PerformClick()
    End Sub

    ''' <summary>
    ''' Hands the first modal dialog of the given type that opens to read, then closes it.
    ''' </summary>
    Private Sub WhenShown(ByVal typeName As String, ByVal read As Action(Of Form))
        ' A modal ShowDialog blocks the caller, so this timer must be started before the action
        ' that opens the dialog. Its Tick still fires every 100 ms inside the dialog's own message
        ' loop until a visible form of that type turns up.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    If dialog.GetType.Name = typeName AndAlso dialog.Visible Then
                        ' The timer stops before read runs, so each call hands at most one dialog
                        ' to read.
                        timer.Stop()
                        read(dialog)
                        ' Closing the modal dialog ends its ShowDialog call, which lets control
                        ' return to the code that opened it and then to the test.
                        dialog.Close()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>The text of an open MsgBox, which Mono's message box form holds privately.</summary>
    Private Shared Function MessageText(ByVal box As Form) As String
        ' If the box's type has no such private field, GetField returns Nothing and this line
        ' throws.
        Return CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Picks the image, the listed drive and the format, and clicks Burn.</summary>
    Private Function Burn(ByVal format As Integer, ByVal ParamArray boxes As String()) As String
        Find(Of TextBox)("txtISOImageFile").Text = image
        ' Index 0 is the first drive the form lists, and Drive() reads the same entry to find
        ' where the copied image should appear.
        Find(Of ComboBox)("cboBurnTo").SelectedIndex = 0
        ' Format 0 is CD and 1 is DVD, as the panel test shows.
        Find(Of ComboBox)("cboBurnAs").SelectedIndex = format
        For Each box In boxes
            Find(Of CheckBox)(box).Checked = True
        Next
        Dim output As String = Nothing
        ' output stays Nothing unless frmOutput opens, so a burn that ends in an exception returns
        ' Nothing.
        WhenShown("frmOutput", Sub(dialog) output = dialog.Controls.Find("txtOutput", True)(0).Text)
        ' PerformClick returns only after the burn and the modal output dialog are done.
        Find(Of Button)("cmdBurn").PerformClick()
        Return output
    End Function

    Private Function Drive() As String
        Return Find(Of ComboBox)("cboBurnTo").Items(0).ToString
    End Function

    <Fact>
    Public Sub LoadShowsChooseFormatPanelWithBurnOff()
        Assert.True(Find(Of Panel)("pnlChooseOption").Visible)
        Assert.False(Find(Of Panel)("pnlCDOptions").Visible)
        Assert.False(Find(Of Panel)("pnlDVDOptions").Visible)
        Assert.False(Find(Of Button)("cmdBurn").Enabled)
    End Sub

    <Fact>
    Public Sub BurnAsShowsOnlyThatFormatsPanel()
        Dim burnAs = Find(Of ComboBox)("cboBurnAs")
        burnAs.SelectedIndex = 0
        Assert.True(Find(Of Panel)("pnlCDOptions").Visible)
        Assert.False(Find(Of Panel)("pnlDVDOptions").Visible)
        Assert.False(Find(Of Panel)("pnlChooseOption").Visible)
        burnAs.SelectedIndex = 1
        Assert.True(Find(Of Panel)("pnlDVDOptions").Visible)
        Assert.False(Find(Of Panel)("pnlCDOptions").Visible)
        Assert.False(Find(Of Panel)("pnlChooseOption").Visible)
    End Sub

    <Fact>
    Public Sub BurnNeedsPathDriveAndFormat()
        Dim burn = Find(Of Button)("cmdBurn")
        Find(Of TextBox)("txtISOImageFile").Text = image
        ' Each partial state is checked. The path alone, then the path and drive, keep Burn off,
        ' and the format completes the set. Clearing the path turns Burn off again.
        Assert.False(burn.Enabled)
        Find(Of ComboBox)("cboBurnTo").SelectedIndex = 0
        Assert.False(burn.Enabled)
        Find(Of ComboBox)("cboBurnAs").SelectedIndex = 1
        Assert.True(burn.Enabled)
        Find(Of TextBox)("txtISOImageFile").Text = ""
        Assert.False(burn.Enabled)
    End Sub

    <Fact>
    Public Sub DroppingOneFileTakesItsPathAndTwoAreRefused()
        ' OnDragDrop is protected, so the test calls it by reflection with a FileDrop data object,
        ' as a real drop would deliver it.
        Dim onDragDrop = GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim drop = Sub(files As String()) onDragDrop.Invoke(form, {New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)})
        drop({image})
        Assert.Equal(image, Find(Of TextBox)("txtISOImageFile").Text)
        Dim message As String = Nothing
        WhenShown("MessageBoxForm", Sub(box) message = MessageText(box))
        ' Two paths must raise the message box and leave the earlier path in the box.
        drop({"/tmp/a.iso", "/tmp/b.iso"})
        Assert.Equal("Only 1 file is allowed to be dropped onto the form", message)
        Assert.Equal(image, Find(Of TextBox)("txtISOImageFile").Text)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim version As String = Nothing
        WhenShown("frmAbout", Sub(about) version = about.Controls.Find("lblVersion", True)(0).Text)
        ClickMenu("HelpToolStripMenuItem", "AboutToolStripMenuItem")
        ' The test uses Contains rather than Equal because the label prefixes the version with
        ' "Version ".
        Assert.Contains(GetType(frmMain).Assembly.GetName().Version.ToString, version)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ClickMenu("FileToolStripMenuItem", "ExitToolStripMenuItem")
        ' Exit closes the non-modal main form, and closing such a form disposes it.
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ChooseButtonPutsThePickedPathInTheBox()
        WhenShown("DialogForm",
            Sub(dialog)
                ' In the open-file dialog, the editable combo box is taken as the file name field
                ' and the button showing "Open" as the confirm button.
                Dim fileName = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                fileName.Text = image
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text.Contains("Open")).PerformClick()
            End Sub)
        Find(Of Button)("cmdChooseISO").PerformClick()
        Assert.Equal(image, Find(Of TextBox)("txtISOImageFile").Text)
    End Sub

    <Fact>
    Public Sub BurnAsCdWithBothBoxesCopiesTheImageAndShowsTheReport()
        Dim lines = Burn(0, "chkCDErase", "chkCDSession").Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Equal("", lines(1))
        Assert.StartsWith("Erased", lines(2))
        Assert.Contains("session at once", lines(3))
        Assert.StartsWith("2048 bytes", lines(4))
        Assert.Equal(2048, New FileInfo(Path.Combine(Drive(), Path.GetFileName(image))).Length)
    End Sub

    <Fact>
    Public Sub BurnAsDvdWithEraseCopiesTheImageAndShowsTheReport()
        ' The DVD report has no session line, so its byte count comes one line earlier than in the
        ' CD report.
        Dim lines = Burn(1, "chkDVDErase").Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Equal("", lines(1))
        Assert.StartsWith("Erased", lines(2))
        Assert.StartsWith("2048 bytes", lines(3))
        Assert.True(File.Exists(Path.Combine(Drive(), Path.GetFileName(image))))
    End Sub

    <Fact>
    Public Sub RemovedImageShowsTheToolsRefusal()
        Find(Of TextBox)("txtISOImageFile").Text = image
        ' The box still holds the path, so the tool is started and reports the missing file in its
        ' output instead of throwing.
        File.Delete(image)
        Assert.Contains("not found", Burn(0))
    End Sub

    <Fact>
    Public Sub MissingBurnerShowsTheException()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' Removes every ':'-separated PATH directory that holds cdburn, so the tool cannot be
        ' started. The Finally restores PATH even if Burn throws.
        Environment.SetEnvironmentVariable("PATH", String.Join(":", path.Split(":"c).Where(Function(dir) Not File.Exists(System.IO.Path.Combine(dir, "cdburn")))))
        Dim message As String = Nothing
        WhenShown("MessageBoxForm", Sub(box) message = MessageText(box))
        Try
            Burn(0)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        ' Burn returns Nothing here because no output dialog opens, so only the message box text
        ' is checked.
        Assert.StartsWith("Exception in cmdBurn_Click -> cd:", message)
    End Sub
End Class
