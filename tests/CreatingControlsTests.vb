''' <summary>
''' Checks the lab form's Go menu, calendar, tray icon, dialogs and tab-order greeting by clicking
''' its buttons and menu items and reading the texts of the modal windows they open through
''' ModalTexts. Calendar selections set the range and then raise the date-selected handler, as a
''' mouse drag would. Each test gets a new form from FormTests, so tray and tab state never carry
''' over.
''' </summary>
Public Class CreatingControlsTests
    Inherits FormTests(Of CreatingControlsForm)

    Private Const Caption As String = "Lab2 - Creating Windows Applications"

    ''' <summary>
    ''' Exactly one item is expected at a time: the one for the selected tab.
    ''' </summary>
    Private Function DisabledGoItems() As String()
        Return form.menuItemGoTo.MenuItems.Cast(Of MenuItem)().Where(Function(item) Not item.Enabled).Select(Function(item) item.Text).ToArray()
    End Function

    ''' <summary>
    ''' Tab indexes used below are 0 calendar, 1 tray icon, 2 print preview, 3 folder browser and 4
    ''' tab order; answer handles a non-message window instead of it being closed.
    ''' </summary>
    Private Function ClickOn(ByVal tab As Integer, ByVal button As Button, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        form.tabControl.SelectedIndex = tab
        Return ModalTexts(AddressOf button.PerformClick, answer)
    End Function

    Private Sub SelectDays(ByVal first As Date, ByVal last As Date)
        form.labMonthCalendar.SetSelectionRange(first, last)
        Raise(form.labMonthCalendar, "OnDateSelected", New DateRangeEventArgs(first, last))
    End Sub

    <Fact>
    Public Sub GoMenuSelectsTheTabAndDisablesOnlyItsItem()
        ' The form opens on the calendar tab, so that item starts disabled.
        Assert.Equal({"&Calendar Control"}, DisabledGoItems())
        form.menuItemPrintPreview.PerformClick()
        Assert.Same(form.tabPrintPreview, form.tabControl.SelectedTab)
        Assert.Equal({"&Print Preview"}, DisabledGoItems())
        form.menuItemFolderBrowserDialog.PerformClick()
        Assert.Same(form.tabFolderBrowserDialog, form.tabControl.SelectedTab)
        Assert.Equal({"&Folder Browser Dialog"}, DisabledGoItems())
        form.menuItemCalendarControl.PerformClick()
        Assert.Same(form.tabCalendarControl, form.tabControl.SelectedTab)
        Assert.Equal({"&Calendar Control"}, DisabledGoItems())
    End Sub

    <Fact>
    Public Sub DraggingOverDaysBoldsEachDayOfTheSelection()
        Dim first As Date = Date.Today
        ' For today through two days on, both ends and the day between must be bolded, and the day
        ' after must not.
        SelectDays(first, first.AddDays(2))
        Dim bolded As Date() = form.labMonthCalendar.BoldedDates
        Assert.Contains(first, bolded)
        Assert.Contains(first.AddDays(1), bolded)
        Assert.Contains(first.AddDays(2), bolded)
        Assert.DoesNotContain(first.AddDays(3), bolded)
    End Sub

    <Fact>
    Public Sub DisplaySelectedDatesShowsTheRange()
        Dim first As Date = Date.Today
        SelectDays(first, first.AddDays(3))
        ' The expected text uses the same default Date.ToString as a plain concatenation, so it
        ' holds in any culture.
        Assert.Equal({"Selected Date Range: From " & first.ToString() & " to " & first.AddDays(3).ToString()},
                     ClickOn(0, form.displaySelectedDateButton))
    End Sub

    <Fact>
    Public Sub DisplaySelectedDatesShowsOneDay()
        SelectDays(Date.Today, Date.Today)
        ' When both ends are the same day, one date is named instead of a range.
        Assert.Equal({"Selected Date: " & Date.Today.ToString()}, ClickOn(0, form.displaySelectedDateButton))
    End Sub

    Private Sub AssertInTray(ByVal messages As List(Of String))
        ' Sending to the tray shows this one message, hides the form, shows the icon and gives it
        ' the lab context menu.
        Assert.Equal({"Double-click or right-click on the icon in the system tray to maximize the form!"}, messages)
        Assert.False(form.Visible)
        Assert.True(form.systemTrayIcon.Visible)
        Assert.Same(form.labContextMenu, form.systemTrayIcon.ContextMenu)
    End Sub

    Private Sub AssertBack()
        Assert.True(form.Visible)
        Assert.False(form.systemTrayIcon.Visible)
    End Sub

    <Fact>
    Public Sub ButtonAndMenuSendTheWindowToTheTray()
        AssertInTray(ClickOn(1, form.systemTrayIconButton))
        ' The form is shown again so the menu path starts from the same visible state.
        form.Visible = True
        AssertInTray(ModalTexts(AddressOf form.menuItemDisplaySysTrayIcon.PerformClick))
    End Sub

    <Fact>
    Public Sub DoubleClickAndShowBringTheWindowBack()
        ClickOn(1, form.systemTrayIconButton)
        ' Both ways back are tried from the tray: double-clicking the icon, then the Show menu
        ' item.
        Raise(form.systemTrayIcon, "OnDoubleClick", EventArgs.Empty)
        AssertBack()
        ClickOn(1, form.systemTrayIconButton)
        form.menuItemShow.PerformClick()
        AssertBack()
    End Sub

    <Fact>
    Public Sub TrayAboutShowsTheAboutMessage()
        ' The About message box shows the program caption as its message.
        Assert.Equal({Caption}, ModalTexts(AddressOf form.menuItemAbout.PerformClick))
    End Sub

    <Fact>
    Public Sub PrintPreviewOpensOnANewDocument()
        Assert.Equal({form.labPrintPreviewDialog.Text}, ClickOn(2, form.btnPrintPreview))
        Assert.IsType(Of PrintDocument)(form.labPrintPreviewDialog.Document)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFolderInTheBox()
        Dim folder As String = IO.Path.GetTempPath().TrimEnd("/"c)
        ' The dialog starts on this folder and the answer presses its accept button, so this
        ' folder is the one chosen.
        form.labFolderBrowserDialog.SelectedPath = folder
        ClickOn(3, form.browseButton, Sub(dialog) dialog.AcceptButton.PerformClick())
        Assert.Equal(folder, form.folderPathTextBox.Text)
        ' With the box filled, the second button shows the path as its only message.
        Assert.Equal({folder}, ClickOn(3, form.selectedFolderPathButton))
    End Sub

    <Fact>
    Public Sub SelectedFolderPathAsksToBrowseWhenTheBoxIsEmpty()
        Assert.Equal({"Please select a folder by clicking 'Browse' button!"}, ClickOn(3, form.selectedFolderPathButton))
    End Sub

    Private Function TabOrderOK(ByVal age As String) As List(Of String)
        form.nameTextBox.Text = "Ann"
        form.ageTextBox.Text = age
        ' A fixed name and the given age are filled before OK is clicked on tab 4.
        Return ClickOn(4, form.tabOrderOKButton)
    End Function

    <Fact>
    Public Sub TabOrderGreetsByNameAndAge()
        Assert.Equal({"Hello Ann. You are 30 years old."}, TabOrderOK("30"))
    End Sub

    <Fact>
    Public Sub TabOrderReportsAnAgeThatIsNotANumberOrTooLarge()
        ' A non-number gives a formatting message and then the general one.
        Dim messages As List(Of String) = TabOrderOK("thirty")
        Assert.StartsWith("Formatting exception: ", messages(0))
        Assert.EndsWith("Please enter valid age!", messages(0))
        Assert.Equal("Exception was raised!", messages(1))
        ' The eleven-digit value is larger than an Integer can hold, and the test expects a
        ' different first message followed by the same general one.
        messages = TabOrderOK("99999999999")
        Assert.StartsWith("Exception Raised: ", messages(0))
        Assert.Equal({messages(0), "Exception was raised!"}, messages)
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        ' The test runs its own message loop; the first tick clicks close, and a second tick comes
        ' only if the loop is still running, which it then ends.
        form.Hide()
        Dim ticks As Integer = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then form.closeButton.PerformClick() Else Application.ExitThread()
                               End Sub
        timer.Start()
        Application.Run(form)
        timer.Dispose()
        ' One tick means close ended the loop before the timer fired again.
        Assert.Equal(1, ticks)
        Assert.True(form.IsDisposed)
    End Sub

End Class
