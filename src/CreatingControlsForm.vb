Imports System.Drawing.Printing

''' <summary>
''' Main window of the demo. The Go menu keeps the item for the current tab disabled, the tray icon
''' stands in for the window while it is hidden, and the Tab Order page reports bad input.
''' </summary>
Public Class CreatingControlsForm

    ''' <summary>
    ''' Windows Forms and the folder browser dialog need a single-threaded apartment. Without this
    ''' attribute the dialog throws when it is opened.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run returns when this form closes. Hiding the form to the tray does not end the
        ' application.
        System.Windows.Forms.Application.Run(New CreatingControlsForm())
    End Sub

    Public Sub New()
        MyBase.New()

        '**** WINDOWS APPLICATION CONSTRUCTOR ****

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        '**** END WINDOWS APPLICATION CONSTRUCTOR ****
    End Sub

    '----------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'clicks on Display Selected Dates button.
    'This function will show the MessageBox with the selected dates.
    '----------------------------------------------------------------------
    Private Sub displaySelectedDateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles displaySelectedDateButton.Click
        Dim endDate As DateTime
        Dim startDate As DateTime

        'get the SelectionRange from Calendar Control and assign it to a variable
        Dim selectedDate As SelectionRange = labMonthCalendar.SelectionRange
        'get the start data of the SelectionRange and assign it to a DateTime object
        startDate = selectedDate.Start.Date
        'get the end date of the SelectionRange and assign it to a DateTime object
        endDate = selectedDate.End.Date

        'If the start and end date of selectionRange are different and so the user 
        'selected multiple days, then display MessageBox with the Start Date and End Date		
        If startDate <> endDate Then
            ' A single click gives equal Start and End. They differ only after a drag across days.
            ' ToString uses the current culture and includes the midnight time part.
            MessageBox.Show("Selected Date Range: From " + startDate.ToString + " to " + endDate.ToString(), "Lab2 - Creating Windows Applications")
        Else 'it means that only one day is selected and so display it in MessageBox
            MessageBox.Show("Selected Date: " + startDate.ToString, "Lab2 - Creating Windows Applications")
        End If

        'output selected date value to the Output panel in Visual Studio using Debug object
        Debug.Write("Start date: " + startDate.ToString + Environment.NewLine)
    End Sub

    '----------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'selects multiple date in a calendar control.
    'When the user selects a range of dates, all dates in the range 
    'will be displayed in bold.
    'This procedure is implemeted in general and can be used for any 
    'range of dates.
    '----------------------------------------------------------------------
    Private Sub labMonthCalendar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles labMonthCalendar.DateSelected
        ' Both ends are cut to midnight with Date, so the TimeSpan below counts whole days.
        ' MaxSelectionCount is 5, so ts.Days is between 0 and 4.
        Dim endDate As DateTime
        Dim startDate As DateTime

        'SELECTION START DATE
        'get SelectionStart property and assign it to DateTime object
        startDate = labMonthCalendar.SelectionStart.Date
        'SELECTION END DATE
        'get SelectionEnd property and assign it to DateTime object
        endDate = labMonthCalendar.SelectionEnd.Date

        'calculate the difference between start date and end date
        Dim ts As TimeSpan = endDate.Subtract(startDate)

        'create DateTime array needed to hold the selected dates
        Dim dates(ts.Days + 1) As DateTime

        ' The Dim above gives an upper bound of ts.Days + 1, so the array has ts.Days + 2
        ' elements. The loop fills the first ts.Days + 1 of them.
        Dim indexCounter As Integer

        'select all dates between start date and end date
        For indexCounter = 0 To dates.Length - 2
            ' Index i holds the start day plus i days. For a three-day drag ts.Days is 2, so
            ' indexes 0 to 2 get the start day and the next two days.
            dates(indexCounter) = startDate.AddDays(indexCounter)
        Next indexCounter

        'display all dates in calendar control
        labMonthCalendar.BoldedDates = dates
    End Sub

    '----------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'clicks on the System Tray Icon button.
    'when the user clicks on the System Tray Icon Button then show the 
    'MessageBox to the user to show how to display this form again
    '----------------------------------------------------------------------
    Private Sub systemTrayIconButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles systemTrayIconButton.Click
        displayAsSystemTrayIcon()
    End Sub

    '----------------------------------------------------------------------
    'procedure tha implements the code necessary to show the form 
    'as a System Tray Icon. When the form is displayed as a System Tray
    'Icon, it can be accessed by double clicking or right clicking the 
    'icon in the system tray
    '----------------------------------------------------------------------
    Private Sub displayAsSystemTrayIcon()
        'this is the help text that will be displayed to the user
        Dim supportMsg As String = "Double-click or right-click on the " + _
            "icon in the system tray to maximize the form!"

        'show the help message to the user
        MessageBox.Show(supportMsg, "Lab2 - Creating Windows Applications")

        ' The icon and its context menu are set up before the form is hidden, so there is always a
        ' way back to the window.
        systemTrayIcon.Visible = True
        systemTrayIcon.ContextMenu = labContextMenu
        Visible = False 'make the form invisible 
    End Sub

    '--------------------------------------------------------------------------
    'Event handler method that handles the event that occurs when the user 
    'double clicks on the System Tray Icon.
    'when the user double clicks on the System Tray Icon
    'this procedure will maximize form to its original size
    '-------------------------------------------------------------------------- 
    Private Sub systemTrayIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles systemTrayIcon.DoubleClick
        ' This restore must match menuItemShow_Click: show the form, then remove the icon.
        Visible = True
        systemTrayIcon.Visible = False
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'clicks on Print Preview button (tab)
    '-------------------------------------------------------------------------
    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        Dim objPrintDocument As New PrintDocument

        ' A new document is attached on each click while the same dialog is reused. Passing Me
        ' makes the preview modal to this form.
        labPrintPreviewDialog.Document = objPrintDocument
        labPrintPreviewDialog.ShowDialog(Me)
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'clicks on Browse button (tab) that will open system dialog window
    'which will allow the user to browse through folders
    '-------------------------------------------------------------------------
    Private Sub browseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles browseButton.Click
        'open system dialog window that will enable user to browse for the folder
        labFolderBrowserDialog.ShowDialog(Me)
        ' The dialog result is not read. On Cancel, SelectedPath keeps its earlier value, which is
        ' empty until a folder has been chosen.
        folderPathTextBox.Text = labFolderBrowserDialog.SelectedPath
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user 
    'clicks on Selected Folder Path button (tab) that will perform input
    'data validation then display MessageBox with the folder path
    '-------------------------------------------------------------------------
    Private Sub selectedFolderPathButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectedFolderPathButton.Click
        'check to see if the user selected the folder path
        If folderPathTextBox.Text.Length Then
            ' Length is converted to Boolean here. Any non-zero length takes this branch and an
            ' empty box goes to Else.
            MessageBox.Show(folderPathTextBox.Text, "Lab2 - Creating Windows Applications")
        Else 'no folder selected
            MessageBox.Show("Please select a folder by clicking 'Browse' button!", "Lab2 - Creating Windows Applications")
        End If
    End Sub

    '-------------------------------------------------------------------------
    'this procedure handles the event that occurs when the user clicks
    'on Close button
    '-------------------------------------------------------------------------
    Private Sub closeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Close()
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user clicks 
    'on the Calendar Control menu item. User can also select the menu item
    'by using the keyboard.
    'It will select the Calendar Control tab and disable the menu item.
    '-------------------------------------------------------------------------
    Private Sub menuItemCalendarControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemCalendarControl.Click
        'select the Calendar Control tab
        tabControl.SelectedTab = tabControl.TabPages(0)
        'disable the menu item
        menuItemCalendarControl.Enabled = False
        ' Exactly one Go item is disabled, the one for the selected tab. The System Tray item has
        ' no tab and stays enabled in every handler.
        menuItemSystemTray.Enabled = True
        menuItemPrintPreview.Enabled = True
        menuItemFolderBrowserDialog.Enabled = True
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user clicks 
    'on the Display as System Tray Icon menu item. User can also select the 
    'menu item by using the keyboard.
    'It will display the form as the System Tray Icon.
    '-------------------------------------------------------------------------
    Private Sub menuItemDisplaySysTrayIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemDisplaySysTrayIcon.Click
        displayAsSystemTrayIcon()
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user clicks 
    'on the Print Preview menu item. User can also select the 
    'menu item by using the keyboard.
    'It will select the Print Preview tab and disable the menu item.
    '-------------------------------------------------------------------------
    Private Sub menuItemPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemPrintPreview.Click
        'display the Print Preview tab
        tabControl.SelectedTab = tabControl.TabPages(2)
        'disable the menu item
        menuItemCalendarControl.Enabled = True
        ' TabPages(2) in the line above is Print Preview because of the order pages are added in
        ' InitializeComponent. Reordering the pages breaks these indexes.
        menuItemSystemTray.Enabled = True
        menuItemPrintPreview.Enabled = False
        menuItemFolderBrowserDialog.Enabled = True
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the user clicks 
    'on the Folder Browser Dialog menu item. User can also select the 
    'menu item by using the keyboard.
    'It will select the Folder Browser Dialog tab and disable the menu item.
    '-------------------------------------------------------------------------
    Private Sub menuItemFolderBrowserDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFolderBrowserDialog.Click
        ' Index 3 is the Folder Browser Dialog page, by the same page order.
        tabControl.SelectedTab = tabControl.TabPages(3)
        menuItemCalendarControl.Enabled = True
        menuItemSystemTray.Enabled = True
        menuItemPrintPreview.Enabled = True
        menuItemFolderBrowserDialog.Enabled = False
    End Sub

    '-------------------------------------------------------------------------
    'procedure that handles the event that occurs when the form is loaded.
    'It will set some of the menu items to Enabled (True) or Disabled (False)
    'to disable the current selected tab menu item.
    '-------------------------------------------------------------------------
    Private Sub CreatingControlsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set initial menu items
        menuItemCalendarControl.Enabled = False
        ' Matches the designer's SelectedIndex of 0, the Calendar Control tab.
        menuItemSystemTray.Enabled = True
        menuItemPrintPreview.Enabled = True
        menuItemFolderBrowserDialog.Enabled = True
    End Sub

    '-------------------------------------------------------------------------
    'code executes when user clicks about on the context menu
    '-------------------------------------------------------------------------
    Private Sub menuItemAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemAbout.Click
        MessageBox.Show("Lab2 - Creating Windows Applications")
    End Sub

    '-------------------------------------------------------------------------
    'code executes when user clicks show on the context menu
    '-------------------------------------------------------------------------
    Private Sub menuItemShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemShow.Click
        ' Same restore steps as the tray icon double-click.
        Visible = True
        systemTrayIcon.Visible = False
    End Sub

    '------------------------------------------------------------------------
    'EXCEPTION HANDLER - Event handler for Tab Order 'OK' button which 
    'contains a try, catch, and finally block variation.  
    '--------------------------------------------------------------------------
    Private Sub tabOrderOKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOrderOKButton.Click
        Dim name As String = ""
        ' Stays 0 when parsing fails, but it is shown only when no error was flagged.
        Dim age As Integer = 0
        Dim [error] As Boolean = False

        ' Begin wait cursor.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            name = nameTextBox.Text
            ' An empty box or text such as "12.5" throws FormatException. A value beyond the
            ' Integer range throws OverflowException, which the general Catch below handles.
            age = Convert.ToInt32(ageTextBox.Text)
        Catch fException As FormatException
            ' The wait cursor is still showing while this message is open. It is reset only in
            ' Finally.
            MessageBox.Show( _
                "Formatting exception: " + fException.Message + _
                Environment.NewLine + Environment.NewLine + "Please enter valid age!", _
                "Lab2 - Creating Windows Applications")
            ' Read in Finally to choose which closing message to show.
            [error] = True
        Catch ex As Exception
            MessageBox.Show( _
           "Exception Raised: " & ex.Message, _
           "Lab2 - Creating Windows Applications")
            [error] = True
        Finally

            'The following code is executed always, regardless of 
            'whether an exception is thrown.
            Me.Cursor = System.Windows.Forms.Cursors.Arrow

            ' Finally runs after either Catch, so a bad age shows two message boxes, the specific
            ' one and then this one.
            If [error] Then
                MessageBox.Show("Exception was raised!")
            Else
                MessageBox.Show("Hello " & name & ". You are " & age.ToString() & " years old." _
                   , "Lab2 - Creating Windows Applications")
            End If

        End Try

    End Sub
End Class
