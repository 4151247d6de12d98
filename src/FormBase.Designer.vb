<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBase
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBase))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemStartMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemExcelCsvFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemInitialSettingWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemRemoteSettingWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemModuleSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemKeyLockSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemCINSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCOUTSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInputPagingPrioritySetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPagingVolumeSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPagingSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUpdatingFirmware = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCommunication = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUpdateAllData = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUpdateScene = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSerialSettingWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelScroll = New System.Windows.Forms.Panel()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelScroll.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 697)
        Me.SplitContainer1.SplitterDistance = 240
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        Me.SplitContainer2.Size = New System.Drawing.Size(774, 697)
        Me.SplitContainer2.SplitterDistance = 287
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemFile, Me.MenuItemSetting, Me.MenuItemOption, Me.MenuItemCommunication, Me.MenuItemHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MaximumSize = New System.Drawing.Size(1016, 22)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuItemFile
        '
        Me.MenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemStartMenu, Me.ToolStripSeparator1, Me.MenuItemOpen, Me.MenuItemSave, Me.MenuItemSaveAs, Me.ToolStripSeparator2, Me.MenuItemExcelCsvFormat, Me.ToolStripSeparator3, Me.MenuItemExit})
        Me.MenuItemFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemFile.Name = "MenuItemFile"
        Me.MenuItemFile.Size = New System.Drawing.Size(61, 18)
        Me.MenuItemFile.Text = "Files(&F)"
        '
        'MenuItemStartMenu
        '
        Me.MenuItemStartMenu.Name = "MenuItemStartMenu"
        Me.MenuItemStartMenu.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemStartMenu.Text = "Start Menu(&M)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItemOpen
        '
        Me.MenuItemOpen.Name = "MenuItemOpen"
        Me.MenuItemOpen.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemOpen.Text = "Open(&O)..."
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Name = "MenuItemSave"
        Me.MenuItemSave.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemSave.Text = "Save(&S)"
        '
        'MenuItemSaveAs
        '
        Me.MenuItemSaveAs.Name = "MenuItemSaveAs"
        Me.MenuItemSaveAs.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemSaveAs.Text = "Save As(&A)..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItemExcelCsvFormat
        '
        Me.MenuItemExcelCsvFormat.Name = "MenuItemExcelCsvFormat"
        Me.MenuItemExcelCsvFormat.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemExcelCsvFormat.Text = "Excel CSV Format(&C)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Name = "MenuItemExit"
        Me.MenuItemExit.Size = New System.Drawing.Size(189, 22)
        Me.MenuItemExit.Text = "Exit(&X)"
        '
        'MenuItemSetting
        '
        Me.MenuItemSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemInitialSettingWizard, Me.MenuItemRemoteSettingWizard, Me.ToolStripSeparator4, Me.MenuItemModuleSetting, Me.MenuItemKeyLockSetting, Me.ToolStripSeparator5, Me.MenuItemCINSetting, Me.MenuItemCOUTSetting, Me.ToolStripSeparator6, Me.MenuItemInputPagingPrioritySetting, Me.MenuItemPagingVolumeSetting, Me.MenuItemPagingSetting})
        Me.MenuItemSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemSetting.Name = "MenuItemSetting"
        Me.MenuItemSetting.Size = New System.Drawing.Size(73, 18)
        Me.MenuItemSetting.Text = "Setting(&S)"
        '
        'MenuItemInitialSettingWizard
        '
        Me.MenuItemInitialSettingWizard.Name = "MenuItemInitialSettingWizard"
        Me.MenuItemInitialSettingWizard.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemInitialSettingWizard.Text = "Initial Setting Wizard(&N)..."
        '
        'MenuItemRemoteSettingWizard
        '
        Me.MenuItemRemoteSettingWizard.Name = "MenuItemRemoteSettingWizard"
        Me.MenuItemRemoteSettingWizard.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemRemoteSettingWizard.Text = "Remote  Setting Wizard(&R)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(238, 6)
        '
        'MenuItemModuleSetting
        '
        Me.MenuItemModuleSetting.Name = "MenuItemModuleSetting"
        Me.MenuItemModuleSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemModuleSetting.Text = "Module Setting(&M)..."
        '
        'MenuItemKeyLockSetting
        '
        Me.MenuItemKeyLockSetting.Name = "MenuItemKeyLockSetting"
        Me.MenuItemKeyLockSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemKeyLockSetting.Text = "KeyLock Setting(&K)..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(238, 6)
        '
        'MenuItemCINSetting
        '
        Me.MenuItemCINSetting.Name = "MenuItemCINSetting"
        Me.MenuItemCINSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemCINSetting.Text = "C-IN Setting(I)..."
        '
        'MenuItemCOUTSetting
        '
        Me.MenuItemCOUTSetting.Name = "MenuItemCOUTSetting"
        Me.MenuItemCOUTSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemCOUTSetting.Text = "C-OUT Setting(&O)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(238, 6)
        '
        'MenuItemInputPagingPrioritySetting
        '
        Me.MenuItemInputPagingPrioritySetting.Name = "MenuItemInputPagingPrioritySetting"
        Me.MenuItemInputPagingPrioritySetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemInputPagingPrioritySetting.Text = "Input Paging Priority Setting(&G)"
        '
        'MenuItemPagingVolumeSetting
        '
        Me.MenuItemPagingVolumeSetting.Name = "MenuItemPagingVolumeSetting"
        Me.MenuItemPagingVolumeSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemPagingVolumeSetting.Text = "Paging Volume Setting(&V)"
        '
        'MenuItemPagingSetting
        '
        Me.MenuItemPagingSetting.Name = "MenuItemPagingSetting"
        Me.MenuItemPagingSetting.Size = New System.Drawing.Size(241, 22)
        Me.MenuItemPagingSetting.Text = "Paging Setting(&P)"
        '
        'MenuItemOption
        '
        Me.MenuItemOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemUpdatingFirmware})
        Me.MenuItemOption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemOption.Name = "MenuItemOption"
        Me.MenuItemOption.Size = New System.Drawing.Size(72, 18)
        Me.MenuItemOption.Text = "Option(&O)"
        '
        'MenuItemUpdatingFirmware
        '
        Me.MenuItemUpdatingFirmware.Name = "MenuItemUpdatingFirmware"
        Me.MenuItemUpdatingFirmware.Size = New System.Drawing.Size(205, 22)
        Me.MenuItemUpdatingFirmware.Text = "Updating Firmware(&U)..."
        '
        'MenuItemCommunication
        '
        Me.MenuItemCommunication.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemDownload, Me.MenuItemUpload, Me.ToolStripSeparator7, Me.MenuItemSerialSettingWizard})
        Me.MenuItemCommunication.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemCommunication.Name = "MenuItemCommunication"
        Me.MenuItemCommunication.Size = New System.Drawing.Size(124, 18)
        Me.MenuItemCommunication.Text = "Communication(&C)"
        '
        'MenuItemDownload
        '
        Me.MenuItemDownload.Name = "MenuItemDownload"
        Me.MenuItemDownload.Size = New System.Drawing.Size(220, 22)
        Me.MenuItemDownload.Text = "Download 9000 to PC(&D)..."
        '
        'MenuItemUpload
        '
        Me.MenuItemUpload.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemUpdateAllData, Me.MenuItemUpdateScene})
        Me.MenuItemUpload.Name = "MenuItemUpload"
        Me.MenuItemUpload.Size = New System.Drawing.Size(220, 22)
        Me.MenuItemUpload.Text = "Upload PC to 9000(&U)"
        '
        'MenuItemUpdateAllData
        '
        Me.MenuItemUpdateAllData.Name = "MenuItemUpdateAllData"
        Me.MenuItemUpdateAllData.Size = New System.Drawing.Size(140, 22)
        Me.MenuItemUpdateAllData.Text = "All Data(&A)..."
        '
        'MenuItemUpdateScene
        '
        Me.MenuItemUpdateScene.Name = "MenuItemUpdateScene"
        Me.MenuItemUpdateScene.Size = New System.Drawing.Size(140, 22)
        Me.MenuItemUpdateScene.Text = "Scene(&S)..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(217, 6)
        '
        'MenuItemSerialSettingWizard
        '
        Me.MenuItemSerialSettingWizard.Name = "MenuItemSerialSettingWizard"
        Me.MenuItemSerialSettingWizard.Size = New System.Drawing.Size(220, 22)
        Me.MenuItemSerialSettingWizard.Text = "Serial Setting Wizard(&S)..."
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemAbout})
        Me.MenuItemHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemHelp.Name = "MenuItemHelp"
        Me.MenuItemHelp.Size = New System.Drawing.Size(62, 18)
        Me.MenuItemHelp.Text = "Help(&H)"
        '
        'MenuItemAbout
        '
        Me.MenuItemAbout.Name = "MenuItemAbout"
        Me.MenuItemAbout.Size = New System.Drawing.Size(129, 22)
        Me.MenuItemAbout.Text = "About(&A)..."
        '
        'PanelScroll
        '
        Me.PanelScroll.AutoScroll = True
        Me.PanelScroll.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        Me.PanelScroll.Controls.Add(Me.SplitContainer1)
        Me.PanelScroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelScroll.Location = New System.Drawing.Point(0, 22)
        Me.PanelScroll.Name = "PanelScroll"
        Me.PanelScroll.Size = New System.Drawing.Size(1016, 712)
        Me.PanelScroll.TabIndex = 3
        '
        'FormBase
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.PanelScroll)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "9000 Series Programming Software"
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelScroll.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuItemFile As ToolStripMenuItem
    Friend WithEvents MenuItemSetting As ToolStripMenuItem
    Friend WithEvents MenuItemOption As ToolStripMenuItem
    Friend WithEvents MenuItemCommunication As ToolStripMenuItem
    Friend WithEvents MenuItemHelp As ToolStripMenuItem
    Friend WithEvents MenuItemStartMenu As ToolStripMenuItem
    Friend WithEvents MenuItemOpen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents MenuItemSave As ToolStripMenuItem
    Friend WithEvents MenuItemSaveAs As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MenuItemExit As ToolStripMenuItem
    Friend WithEvents MenuItemExcelCsvFormat As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents MenuItemInitialSettingWizard As ToolStripMenuItem
    Friend WithEvents MenuItemRemoteSettingWizard As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents MenuItemModuleSetting As ToolStripMenuItem
    Friend WithEvents MenuItemKeyLockSetting As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents MenuItemCINSetting As ToolStripMenuItem
    Friend WithEvents MenuItemCOUTSetting As ToolStripMenuItem
    Friend WithEvents MenuItemPagingSetting As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents MenuItemPagingVolumeSetting As ToolStripMenuItem
    Friend WithEvents MenuItemInputPagingPrioritySetting As ToolStripMenuItem
    Friend WithEvents MenuItemUpdatingFirmware As ToolStripMenuItem
    Friend WithEvents MenuItemDownload As ToolStripMenuItem
    Friend WithEvents MenuItemUpload As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents MenuItemSerialSettingWizard As ToolStripMenuItem
    Friend WithEvents MenuItemAbout As ToolStripMenuItem
    Friend WithEvents MenuItemUpdateAllData As ToolStripMenuItem
    Friend WithEvents MenuItemUpdateScene As ToolStripMenuItem
    Friend WithEvents PanelScroll As System.Windows.Forms.Panel

End Class
