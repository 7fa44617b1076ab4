Partial Class CreatingControlsForm
    Inherits System.Windows.Forms.Form
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents tabCalendarControl As System.Windows.Forms.TabPage
    Friend WithEvents calendarControlHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents labMonthCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents displaySelectedDateButton As System.Windows.Forms.Button
    Friend WithEvents tabSystemTrayIcon As System.Windows.Forms.TabPage
    Friend WithEvents systemTrayIconButton As System.Windows.Forms.Button
    Friend WithEvents tabPrintPreview As System.Windows.Forms.TabPage
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents tabFolderBrowserDialog As System.Windows.Forms.TabPage
    Friend WithEvents selectedFolderPathButton As System.Windows.Forms.Button
    Friend WithEvents openFolderLabel As System.Windows.Forms.Label
    Friend WithEvents folderPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents browseButton As System.Windows.Forms.Button
    Friend WithEvents tabTabOrder As System.Windows.Forms.TabPage
    Friend WithEvents ageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ageLabel As System.Windows.Forms.Label
    Friend WithEvents nameLabel As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents labMainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents menuItemGoTo As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemCalendarControl As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSystemTray As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDisplaySysTrayIcon As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPrintPreview As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFolderBrowserDialog As System.Windows.Forms.MenuItem
    Friend WithEvents systemTrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents labContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents menuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShow As System.Windows.Forms.MenuItem
    Friend WithEvents labPrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents labFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tabOrderCancelButton As System.Windows.Forms.Button
    Friend WithEvents tabOrderOKButton As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This procedure is required by the Windows Form Designer
        'Do not modify it using the code editor.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        'ADDITIONAL CODE ADDED TO GIVE THE SYSTEM TRAY ICON A WINDOWS ICON
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CreatingControlsForm))
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.tabCalendarControl = New System.Windows.Forms.TabPage
        Me.calendarControlHeaderLabel = New System.Windows.Forms.Label
        Me.labMonthCalendar = New System.Windows.Forms.MonthCalendar
        Me.displaySelectedDateButton = New System.Windows.Forms.Button
        Me.tabSystemTrayIcon = New System.Windows.Forms.TabPage
        Me.systemTrayIconButton = New System.Windows.Forms.Button
        Me.tabPrintPreview = New System.Windows.Forms.TabPage
        Me.btnPrintPreview = New System.Windows.Forms.Button
        Me.tabFolderBrowserDialog = New System.Windows.Forms.TabPage
        Me.selectedFolderPathButton = New System.Windows.Forms.Button
        Me.openFolderLabel = New System.Windows.Forms.Label
        Me.folderPathTextBox = New System.Windows.Forms.TextBox
        Me.browseButton = New System.Windows.Forms.Button
        Me.tabTabOrder = New System.Windows.Forms.TabPage
        Me.ageTextBox = New System.Windows.Forms.TextBox
        Me.nameTextBox = New System.Windows.Forms.TextBox
        Me.ageLabel = New System.Windows.Forms.Label
        Me.nameLabel = New System.Windows.Forms.Label
        Me.tabOrderCancelButton = New System.Windows.Forms.Button
        Me.tabOrderOKButton = New System.Windows.Forms.Button
        Me.closeButton = New System.Windows.Forms.Button
        Me.labMainMenu = New System.Windows.Forms.MainMenu
        Me.menuItemGoTo = New System.Windows.Forms.MenuItem
        Me.menuItemCalendarControl = New System.Windows.Forms.MenuItem
        Me.menuItemSystemTray = New System.Windows.Forms.MenuItem
        Me.menuItemDisplaySysTrayIcon = New System.Windows.Forms.MenuItem
        Me.menuItemPrintPreview = New System.Windows.Forms.MenuItem
        Me.menuItemFolderBrowserDialog = New System.Windows.Forms.MenuItem
        Me.systemTrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.labContextMenu = New System.Windows.Forms.ContextMenu
        Me.menuItemAbout = New System.Windows.Forms.MenuItem
        Me.menuItem3 = New System.Windows.Forms.MenuItem
        Me.menuItemShow = New System.Windows.Forms.MenuItem
        Me.labPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.labFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.tabControl.SuspendLayout()
        Me.tabCalendarControl.SuspendLayout()
        Me.tabSystemTrayIcon.SuspendLayout()
        Me.tabPrintPreview.SuspendLayout()
        Me.tabFolderBrowserDialog.SuspendLayout()
        Me.tabTabOrder.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabCalendarControl)
        Me.tabControl.Controls.Add(Me.tabSystemTrayIcon)
        Me.tabControl.Controls.Add(Me.tabPrintPreview)
        Me.tabControl.Controls.Add(Me.tabFolderBrowserDialog)
        Me.tabControl.Controls.Add(Me.tabTabOrder)
        Me.tabControl.Location = New System.Drawing.Point(24, 16)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(528, 312)
        Me.tabControl.TabIndex = 4
        '
        'tabCalendarControl
        '
        Me.tabCalendarControl.Controls.Add(Me.calendarControlHeaderLabel)
        Me.tabCalendarControl.Controls.Add(Me.labMonthCalendar)
        Me.tabCalendarControl.Controls.Add(Me.displaySelectedDateButton)
        Me.tabCalendarControl.Location = New System.Drawing.Point(4, 22)
        Me.tabCalendarControl.Name = "tabCalendarControl"
        Me.tabCalendarControl.Size = New System.Drawing.Size(520, 286)
        Me.tabCalendarControl.TabIndex = 0
        Me.tabCalendarControl.Text = "Calendar Control"
        '
        'calendarControlHeaderLabel
        '
        Me.calendarControlHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendarControlHeaderLabel.Location = New System.Drawing.Point(24, 8)
        Me.calendarControlHeaderLabel.Name = "calendarControlHeaderLabel"
        Me.calendarControlHeaderLabel.Size = New System.Drawing.Size(456, 48)
        Me.calendarControlHeaderLabel.TabIndex = 2
        Me.calendarControlHeaderLabel.Text = "To select multiple dates, click one date and drag the mouse to another date. The " & _
            "maximum number of dates that can be selected depends on the control settings. The" & _
            " selected dates have to be continuous."
        '
        'labMonthCalendar
        '
        Me.labMonthCalendar.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.labMonthCalendar.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.labMonthCalendar.Location = New System.Drawing.Point(32, 64)
        Me.labMonthCalendar.MaxSelectionCount = 5
        Me.labMonthCalendar.Name = "labMonthCalendar"
        Me.labMonthCalendar.ShowTodayCircle = False
        Me.labMonthCalendar.ShowWeekNumbers = True
        Me.labMonthCalendar.TabIndex = 0
        Me.labMonthCalendar.TitleBackColor = System.Drawing.SystemColors.GrayText
        Me.labMonthCalendar.TitleForeColor = System.Drawing.SystemColors.ControlText
        Me.labMonthCalendar.TrailingForeColor = System.Drawing.SystemColors.ActiveCaption
        '
        'displaySelectedDateButton
        '
        Me.displaySelectedDateButton.Location = New System.Drawing.Point(168, 240)
        Me.displaySelectedDateButton.Name = "displaySelectedDateButton"
        Me.displaySelectedDateButton.Size = New System.Drawing.Size(168, 32)
        Me.displaySelectedDateButton.TabIndex = 1
        Me.displaySelectedDateButton.Text = "Display Selected Dates"
        '
        'tabSystemTrayIcon
        '
        Me.tabSystemTrayIcon.Controls.Add(Me.systemTrayIconButton)
        Me.tabSystemTrayIcon.Location = New System.Drawing.Point(4, 22)
        Me.tabSystemTrayIcon.Name = "tabSystemTrayIcon"
        Me.tabSystemTrayIcon.Size = New System.Drawing.Size(520, 286)
        Me.tabSystemTrayIcon.TabIndex = 1
        Me.tabSystemTrayIcon.Text = "System Tray Icon"
        Me.tabSystemTrayIcon.Visible = False
        '
        'systemTrayIconButton
        '
        Me.systemTrayIconButton.Location = New System.Drawing.Point(176, 152)
        Me.systemTrayIconButton.Name = "systemTrayIconButton"
        Me.systemTrayIconButton.Size = New System.Drawing.Size(168, 32)
        Me.systemTrayIconButton.TabIndex = 2
        Me.systemTrayIconButton.Text = "Display as System Tray Icon"
        '
        'tabPrintPreview
        '
        Me.tabPrintPreview.Controls.Add(Me.btnPrintPreview)
        Me.tabPrintPreview.Location = New System.Drawing.Point(4, 22)
        Me.tabPrintPreview.Name = "tabPrintPreview"
        Me.tabPrintPreview.Size = New System.Drawing.Size(520, 286)
        Me.tabPrintPreview.TabIndex = 2
        Me.tabPrintPreview.Text = "Print Preview"
        Me.tabPrintPreview.Visible = False
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(184, 144)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(144, 40)
        Me.btnPrintPreview.TabIndex = 0
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'tabFolderBrowserDialog
        '
        Me.tabFolderBrowserDialog.Controls.Add(Me.selectedFolderPathButton)
        Me.tabFolderBrowserDialog.Controls.Add(Me.openFolderLabel)
        Me.tabFolderBrowserDialog.Controls.Add(Me.folderPathTextBox)
        Me.tabFolderBrowserDialog.Controls.Add(Me.browseButton)
        Me.tabFolderBrowserDialog.Location = New System.Drawing.Point(4, 22)
        Me.tabFolderBrowserDialog.Name = "tabFolderBrowserDialog"
        Me.tabFolderBrowserDialog.Size = New System.Drawing.Size(520, 286)
        Me.tabFolderBrowserDialog.TabIndex = 3
        Me.tabFolderBrowserDialog.Text = "Folder Browser Dialog"
        Me.tabFolderBrowserDialog.Visible = False
        '
        'selectedFolderPathButton
        '
        Me.selectedFolderPathButton.Location = New System.Drawing.Point(120, 128)
        Me.selectedFolderPathButton.Name = "selectedFolderPathButton"
        Me.selectedFolderPathButton.Size = New System.Drawing.Size(184, 24)
        Me.selectedFolderPathButton.TabIndex = 3
        Me.selectedFolderPathButton.Text = "&Selected Folder Path"
        '
        'openFolderLabel
        '
        Me.openFolderLabel.Location = New System.Drawing.Point(48, 72)
        Me.openFolderLabel.Name = "openFolderLabel"
        Me.openFolderLabel.Size = New System.Drawing.Size(72, 24)
        Me.openFolderLabel.TabIndex = 2
        Me.openFolderLabel.Text = "Open Folder"
        '
        'folderPathTextBox
        '
        Me.folderPathTextBox.Location = New System.Drawing.Point(120, 72)
        Me.folderPathTextBox.Name = "folderPathTextBox"
        Me.folderPathTextBox.Size = New System.Drawing.Size(184, 20)
        Me.folderPathTextBox.TabIndex = 1
        Me.folderPathTextBox.Text = ""
        '
        'browseButton
        '
        Me.browseButton.Location = New System.Drawing.Point(312, 72)
        Me.browseButton.Name = "browseButton"
        Me.browseButton.Size = New System.Drawing.Size(72, 24)
        Me.browseButton.TabIndex = 0
        Me.browseButton.Text = "&Browse"
        '
        'tabTabOrder
        '
        Me.tabTabOrder.Controls.Add(Me.ageTextBox)
        Me.tabTabOrder.Controls.Add(Me.nameTextBox)
        Me.tabTabOrder.Controls.Add(Me.ageLabel)
        Me.tabTabOrder.Controls.Add(Me.nameLabel)
        Me.tabTabOrder.Controls.Add(Me.tabOrderCancelButton)
        Me.tabTabOrder.Controls.Add(Me.tabOrderOKButton)
        Me.tabTabOrder.Location = New System.Drawing.Point(4, 22)
        Me.tabTabOrder.Name = "tabTabOrder"
        Me.tabTabOrder.Size = New System.Drawing.Size(520, 286)
        Me.tabTabOrder.TabIndex = 4
        Me.tabTabOrder.Text = "Tab Order"
        Me.tabTabOrder.Visible = False
        '
        'ageTextBox
        '
        Me.ageTextBox.Location = New System.Drawing.Point(248, 96)
        Me.ageTextBox.Name = "ageTextBox"
        Me.ageTextBox.Size = New System.Drawing.Size(168, 20)
        Me.ageTextBox.TabIndex = 1
        Me.ageTextBox.Text = ""
        '
        'nameTextBox
        '
        Me.nameTextBox.Location = New System.Drawing.Point(248, 48)
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(168, 20)
        Me.nameTextBox.TabIndex = 0
        Me.nameTextBox.Text = ""
        '
        'ageLabel
        '
        Me.ageLabel.Location = New System.Drawing.Point(144, 96)
        Me.ageLabel.Name = "ageLabel"
        Me.ageLabel.Size = New System.Drawing.Size(72, 32)
        Me.ageLabel.TabIndex = 5
        Me.ageLabel.Text = "Age"
        '
        'nameLabel
        '
        Me.nameLabel.Location = New System.Drawing.Point(144, 48)
        Me.nameLabel.Name = "nameLabel"
        Me.nameLabel.Size = New System.Drawing.Size(80, 32)
        Me.nameLabel.TabIndex = 4
        Me.nameLabel.Text = "Name"
        '
        'tabOrderCancelButton
        '
        Me.tabOrderCancelButton.Location = New System.Drawing.Point(256, 168)
        Me.tabOrderCancelButton.Name = "tabOrderCancelButton"
        Me.tabOrderCancelButton.Size = New System.Drawing.Size(88, 32)
        Me.tabOrderCancelButton.TabIndex = 3
        Me.tabOrderCancelButton.Text = "&Cancel"
        '
        'tabOrderOKButton
        '
        Me.tabOrderOKButton.Location = New System.Drawing.Point(144, 168)
        Me.tabOrderOKButton.Name = "tabOrderOKButton"
        Me.tabOrderOKButton.Size = New System.Drawing.Size(88, 32)
        Me.tabOrderOKButton.TabIndex = 2
        Me.tabOrderOKButton.Text = "&OK"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(232, 368)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(112, 32)
        Me.closeButton.TabIndex = 5
        Me.closeButton.Text = "&Close"
        '
        'labMainMenu
        '
        Me.labMainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemGoTo})
        '
        'menuItemGoTo
        '
        Me.menuItemGoTo.Index = 0
        Me.menuItemGoTo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemCalendarControl, Me.menuItemSystemTray, Me.menuItemPrintPreview, Me.menuItemFolderBrowserDialog})
        Me.menuItemGoTo.Text = "&Go"
        '
        'menuItemCalendarControl
        '
        Me.menuItemCalendarControl.Index = 0
        Me.menuItemCalendarControl.Text = "&Calendar Control"
        '
        'menuItemSystemTray
        '
        Me.menuItemSystemTray.Index = 1
        Me.menuItemSystemTray.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemDisplaySysTrayIcon})
        Me.menuItemSystemTray.Text = "&System Tray"
        '
        'menuItemDisplaySysTrayIcon
        '
        Me.menuItemDisplaySysTrayIcon.Index = 0
        Me.menuItemDisplaySysTrayIcon.Text = "Display as Sys Tray Icon"
        '
        'menuItemPrintPreview
        '
        Me.menuItemPrintPreview.Index = 2
        Me.menuItemPrintPreview.Text = "&Print Preview"
        '
        'menuItemFolderBrowserDialog
        '
        Me.menuItemFolderBrowserDialog.Index = 3
        Me.menuItemFolderBrowserDialog.Text = "&Folder Browser Dialog"
        '
        'systemTrayIcon
        '
        'ADDITIONAL CODE ADDED TO GIVE THE SYSTEM TRAY ICON A WINDOWS ICON
        Me.systemTrayIcon.Icon = CType(resources.GetObject("systemTrayIcon.Icon"), System.Drawing.Icon)
        Me.systemTrayIcon.Text = "System Tray Icon"
        '
        'labContextMenu
        '
        Me.labContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemAbout, Me.menuItem3, Me.menuItemShow})
        '
        'menuItemAbout
        '
        Me.menuItemAbout.Index = 0
        Me.menuItemAbout.Text = "About"
        '
        'menuItem3
        '
        Me.menuItem3.Index = 1
        Me.menuItem3.Text = "-"
        '
        'menuItemShow
        '
        Me.menuItemShow.Index = 2
        Me.menuItemShow.Text = "Show"
        '
        'labPrintPreviewDialog
        '
        Me.labPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.labPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.labPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.labPrintPreviewDialog.Enabled = True
        'ADDITIONAL CODE ADDED TO GIVE THE SYSTEM DIALOG BOX A WINDOWS ICON
        Me.labPrintPreviewDialog.Icon = CType(resources.GetObject("labPrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.labPrintPreviewDialog.Location = New System.Drawing.Point(44, 44)
        Me.labPrintPreviewDialog.MinimumSize = New System.Drawing.Size(375, 250)
        Me.labPrintPreviewDialog.Name = "labPrintPreviewDialog"
        Me.labPrintPreviewDialog.TransparencyKey = System.Drawing.Color.Empty
        Me.labPrintPreviewDialog.Visible = False
        '
        'CreatingControlsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 433)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.tabControl)
        Me.Menu = Me.labMainMenu
        Me.Name = "CreatingControlsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Creating Controls Example"
        Me.tabControl.ResumeLayout(False)
        Me.tabCalendarControl.ResumeLayout(False)
        Me.tabSystemTrayIcon.ResumeLayout(False)
        Me.tabPrintPreview.ResumeLayout(False)
        Me.tabFolderBrowserDialog.ResumeLayout(False)
        Me.tabTabOrder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
