<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserTasksByDatesForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserTasksByDatesForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTaskTypeId = New System.Windows.Forms.Label()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.PnlState = New System.Windows.Forms.Panel()
        Me.GrpStates = New System.Windows.Forms.GroupBox()
        Me.ChkCanceled = New System.Windows.Forms.CheckBox()
        Me.ChkAllStates = New System.Windows.Forms.CheckBox()
        Me.ChkCompleted = New System.Windows.Forms.CheckBox()
        Me.ChkPending = New System.Windows.Forms.CheckBox()
        Me.ChkWorkInProcess = New System.Windows.Forms.CheckBox()
        Me.ChkActive = New System.Windows.Forms.CheckBox()
        Me.ChkPaused = New System.Windows.Forms.CheckBox()
        Me.CmbTaskTypes = New System.Windows.Forms.ComboBox()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.LblReportSimple = New System.Windows.Forms.Label()
        Me.ChkReportSimple = New System.Windows.Forms.CheckBox()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlState.SuspendLayout()
        Me.GrpStates.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.GrpDates)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.PanelTools)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(794, 207)
        Me.PanelHeader.TabIndex = 28
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskTypeId, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblUser, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtUser, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PnlState, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTaskTypes, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(494, 135)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'LblTaskTypeId
        '
        Me.LblTaskTypeId.AutoSize = True
        Me.LblTaskTypeId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskTypeId.Location = New System.Drawing.Point(31, 0)
        Me.LblTaskTypeId.Name = "LblTaskTypeId"
        Me.LblTaskTypeId.Size = New System.Drawing.Size(66, 28)
        Me.LblTaskTypeId.TabIndex = 6
        Me.LblTaskTypeId.Text = "TASK TYPE"
        Me.LblTaskTypeId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Location = New System.Drawing.Point(290, 0)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(37, 28)
        Me.LblUser.TabIndex = 4
        Me.LblUser.Text = "USER"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(333, 3)
        Me.TxtUser.MaxLength = 32
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(100, 20)
        Me.TxtUser.TabIndex = 2
        '
        'PnlState
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.PnlState, 5)
        Me.PnlState.Controls.Add(Me.GrpStates)
        Me.PnlState.Location = New System.Drawing.Point(3, 31)
        Me.PnlState.Name = "PnlState"
        Me.TableLayoutPanel1.SetRowSpan(Me.PnlState, 3)
        Me.PnlState.Size = New System.Drawing.Size(486, 95)
        Me.PnlState.TabIndex = 15
        '
        'GrpStates
        '
        Me.GrpStates.Controls.Add(Me.ChkCanceled)
        Me.GrpStates.Controls.Add(Me.ChkAllStates)
        Me.GrpStates.Controls.Add(Me.ChkCompleted)
        Me.GrpStates.Controls.Add(Me.ChkPending)
        Me.GrpStates.Controls.Add(Me.ChkWorkInProcess)
        Me.GrpStates.Controls.Add(Me.ChkActive)
        Me.GrpStates.Controls.Add(Me.ChkPaused)
        Me.GrpStates.Location = New System.Drawing.Point(3, 6)
        Me.GrpStates.Name = "GrpStates"
        Me.GrpStates.Size = New System.Drawing.Size(476, 84)
        Me.GrpStates.TabIndex = 14
        Me.GrpStates.TabStop = False
        Me.GrpStates.Text = "States"
        '
        'ChkCanceled
        '
        Me.ChkCanceled.AutoSize = True
        Me.ChkCanceled.Location = New System.Drawing.Point(322, 65)
        Me.ChkCanceled.Name = "ChkCanceled"
        Me.ChkCanceled.Size = New System.Drawing.Size(114, 17)
        Me.ChkCanceled.TabIndex = 10
        Me.ChkCanceled.Text = "CANCELED TASK"
        Me.ChkCanceled.UseVisualStyleBackColor = True
        '
        'ChkAllStates
        '
        Me.ChkAllStates.AutoSize = False
        Me.ChkAllStates.Location = New System.Drawing.Point(17, 19)
        Me.ChkAllStates.Name = "ChkAllStates"
        Me.ChkAllStates.Size = New System.Drawing.Size(104, 30)
        Me.ChkAllStates.TabIndex = 0
        Me.ChkAllStates.Text = "ALL"
        Me.ChkAllStates.UseVisualStyleBackColor = True
        '
        'ChkCompleted
        '
        Me.ChkCompleted.AutoSize = True
        Me.ChkCompleted.Location = New System.Drawing.Point(322, 42)
        Me.ChkCompleted.Name = "ChkCompleted"
        Me.ChkCompleted.Size = New System.Drawing.Size(123, 17)
        Me.ChkCompleted.TabIndex = 8
        Me.ChkCompleted.Text = "COMPLETED TASK"
        Me.ChkCompleted.UseVisualStyleBackColor = True
        '
        'ChkPending
        '
        Me.ChkPending.AutoSize = True
        Me.ChkPending.Checked = True
        Me.ChkPending.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPending.Location = New System.Drawing.Point(127, 19)
        Me.ChkPending.Name = "ChkPending"
        Me.ChkPending.Size = New System.Drawing.Size(106, 17)
        Me.ChkPending.TabIndex = 1
        Me.ChkPending.Text = "PENDING TASK"
        Me.ChkPending.UseVisualStyleBackColor = True
        '
        'ChkWorkInProcess
        '
        Me.ChkWorkInProcess.AutoSize = True
        Me.ChkWorkInProcess.Location = New System.Drawing.Point(322, 19)
        Me.ChkWorkInProcess.Name = "ChkWorkInProcess"
        Me.ChkWorkInProcess.Size = New System.Drawing.Size(128, 17)
        Me.ChkWorkInProcess.TabIndex = 7
        Me.ChkWorkInProcess.Text = "WORK IN PROCESS"
        Me.ChkWorkInProcess.UseVisualStyleBackColor = True
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Location = New System.Drawing.Point(127, 42)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Size = New System.Drawing.Size(95, 17)
        Me.ChkActive.TabIndex = 2
        Me.ChkActive.Text = "ACTIVE TASK"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'ChkPaused
        '
        Me.ChkPaused.AutoSize = True
        Me.ChkPaused.Location = New System.Drawing.Point(127, 65)
        Me.ChkPaused.Name = "ChkPaused"
        Me.ChkPaused.Size = New System.Drawing.Size(101, 17)
        Me.ChkPaused.TabIndex = 6
        Me.ChkPaused.Text = "PAUSED TASK"
        Me.ChkPaused.UseVisualStyleBackColor = True
        '
        'CmbTaskTypes
        '
        Me.CmbTaskTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTaskTypes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbTaskTypes.FormattingEnabled = True
        Me.CmbTaskTypes.Location = New System.Drawing.Point(103, 3)
        Me.CmbTaskTypes.Name = "CmbTaskTypes"
        Me.CmbTaskTypes.Size = New System.Drawing.Size(121, 21)
        Me.CmbTaskTypes.TabIndex = 16
        '
        'GrpDates
        '
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Controls.Add(Me.ChkDates)
        Me.GrpDates.Location = New System.Drawing.Point(512, 39)
        Me.GrpDates.Name = "GrpDates"
        Me.GrpDates.Size = New System.Drawing.Size(262, 126)
        Me.GrpDates.TabIndex = 19
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.61604!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.38396!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(19, 42)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'LblDateCreateEnd
        '
        Me.LblDateCreateEnd.AutoSize = True
        Me.LblDateCreateEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateEnd.Location = New System.Drawing.Point(33, 28)
        Me.LblDateCreateEnd.Name = "LblDateCreateEnd"
        Me.LblDateCreateEnd.Size = New System.Drawing.Size(65, 28)
        Me.LblDateCreateEnd.TabIndex = 15
        Me.LblDateCreateEnd.Text = "DATE_END"
        Me.LblDateCreateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.Location = New System.Drawing.Point(104, 31)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 7
        '
        'LblDateCreateBegin
        '
        Me.LblDateCreateBegin.AutoSize = True
        Me.LblDateCreateBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateBegin.Location = New System.Drawing.Point(23, 0)
        Me.LblDateCreateBegin.Name = "LblDateCreateBegin"
        Me.LblDateCreateBegin.Size = New System.Drawing.Size(75, 28)
        Me.LblDateCreateBegin.TabIndex = 14
        Me.LblDateCreateBegin.Text = "DATE_BEGIN"
        Me.LblDateCreateBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 6
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.Checked = True
        Me.ChkDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDates.Location = New System.Drawing.Point(19, 19)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(54, 17)
        Me.ChkDates.TabIndex = 5
        Me.ChkDates.Text = "Dates"
        Me.ChkDates.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.LblReportSimple)
        Me.PanelTools.Controls.Add(Me.ChkReportSimple)
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTools.Location = New System.Drawing.Point(4, 176)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(786, 31)
        Me.PanelTools.TabIndex = 3
        '
        'LblReportSimple
        '
        Me.LblReportSimple.AutoSize = True
        Me.LblReportSimple.Location = New System.Drawing.Point(11, 9)
        Me.LblReportSimple.Name = "LblReportSimple"
        Me.LblReportSimple.Size = New System.Drawing.Size(94, 13)
        Me.LblReportSimple.TabIndex = 30
        Me.LblReportSimple.Text = "REPORT SIMPLE"
        Me.LblReportSimple.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkReportSimple
        '
        Me.ChkReportSimple.AutoSize = True
        Me.ChkReportSimple.Location = New System.Drawing.Point(111, 8)
        Me.ChkReportSimple.Name = "ChkReportSimple"
        Me.ChkReportSimple.Size = New System.Drawing.Size(89, 17)
        Me.ChkReportSimple.TabIndex = 29
        Me.ChkReportSimple.Text = "ReportSimple"
        Me.ChkReportSimple.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(696, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 31)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 515)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(794, 24)
        Me.PnlFooter.TabIndex = 30
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 207)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(794, 308)
        Me.ReportViewer1.TabIndex = 31
        '
        'UserTasksByDatesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(794, 539)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "UserTasksByDatesForm"
        Me.Text = "UserTasksByDates"
        Me.PanelHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PnlState.ResumeLayout(False)
        Me.GrpStates.ResumeLayout(False)
        Me.GrpStates.PerformLayout()
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelTools.ResumeLayout(False)
        Me.PanelTools.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelHeader As Panel
    Friend WithEvents GrpDates As GroupBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As Label
    Friend WithEvents DtpDateEnd As DateTimePicker
    Friend WithEvents LblDateCreateBegin As Label
    Friend WithEvents DtpDateBegin As DateTimePicker
    Friend WithEvents ChkDates As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents PanelTools As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblTaskTypeId As Label
    Friend WithEvents LblUser As Label
    Friend WithEvents TxtUser As TextBox
    Friend WithEvents PnlState As Panel
    Friend WithEvents GrpStates As GroupBox
    Friend WithEvents ChkCanceled As CheckBox
    Friend WithEvents ChkAllStates As CheckBox
    Friend WithEvents ChkCompleted As CheckBox
    Friend WithEvents ChkPending As CheckBox
    Friend WithEvents ChkWorkInProcess As CheckBox
    Friend WithEvents ChkActive As CheckBox
    Friend WithEvents ChkPaused As CheckBox
    Friend WithEvents CmbTaskTypes As ComboBox
    Friend WithEvents LblReportSimple As Label
    Friend WithEvents ChkReportSimple As CheckBox
End Class
