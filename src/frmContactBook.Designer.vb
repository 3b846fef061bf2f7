<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactBook
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactBook))
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.fileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.newToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.openToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.saveStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveAsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.exitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.removeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.listAllContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslViewWho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.splitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.lstAlphas = New System.Windows.Forms.ListBox()
        Me.lstNames = New System.Windows.Forms.ListBox()
        Me.txtWorkPhone = New System.Windows.Forms.TextBox()
        Me.lblWorkPhone = New System.Windows.Forms.Label()
        Me.toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAddRecord = New System.Windows.Forms.ToolStripButton()
        Me.tsbRemoveRecord = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tspSearchTerm = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbFindContact = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbNavBack = New System.Windows.Forms.ToolStripButton()
        Me.tsbNavForward = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtCellPhone = New System.Windows.Forms.TextBox()
        Me.lblCellPhone = New System.Windows.Forms.Label()
        Me.txtHousePhone = New System.Windows.Forms.TextBox()
        Me.lblHousePhone = New System.Windows.Forms.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.lblZipCode = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtStreet = New System.Windows.Forms.TextBox()
        Me.lblStreet = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.lblMiddleName = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.menuStrip1.SuspendLayout()
        Me.statusStrip1.SuspendLayout()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.splitContainer2.Panel1.SuspendLayout()
        Me.splitContainer2.Panel2.SuspendLayout()
        Me.splitContainer2.SuspendLayout()
        Me.toolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuStrip1
        '
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileToolStripMenuItem, Me.contactsToolStripMenuItem})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(564, 24)
        Me.menuStrip1.TabIndex = 1
        Me.menuStrip1.Text = "menuStrip1"
        '
        'fileToolStripMenuItem
        '
        Me.fileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newToolStripMenuItem, Me.openToolStripMenuItem, Me.toolStripSeparator1, Me.saveStripMenuItem, Me.saveAsMenuItem, Me.toolStripMenuItem1, Me.exitToolStripMenuItem})
        Me.fileToolStripMenuItem.Name = "fileToolStripMenuItem"
        Me.fileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.fileToolStripMenuItem.Text = "&File"
        '
        'newToolStripMenuItem
        '
        Me.newToolStripMenuItem.Image = CType(resources.GetObject("newToolStripMenuItem.Image"), System.Drawing.Image)
        Me.newToolStripMenuItem.Name = "newToolStripMenuItem"
        Me.newToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.newToolStripMenuItem.Text = "&New..."
        '
        'openToolStripMenuItem
        '
        Me.openToolStripMenuItem.Image = CType(resources.GetObject("openToolStripMenuItem.Image"), System.Drawing.Image)
        Me.openToolStripMenuItem.Name = "openToolStripMenuItem"
        Me.openToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.openToolStripMenuItem.Text = "&Open..."
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(133, 6)
        '
        'saveStripMenuItem
        '
        Me.saveStripMenuItem.Image = CType(resources.GetObject("saveStripMenuItem.Image"), System.Drawing.Image)
        Me.saveStripMenuItem.Name = "saveStripMenuItem"
        Me.saveStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.saveStripMenuItem.Text = "&Save..."
        '
        'saveAsMenuItem
        '
        Me.saveAsMenuItem.Image = CType(resources.GetObject("saveAsMenuItem.Image"), System.Drawing.Image)
        Me.saveAsMenuItem.Name = "saveAsMenuItem"
        Me.saveAsMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.saveAsMenuItem.Text = "Save &As..."
        '
        'toolStripMenuItem1
        '
        Me.toolStripMenuItem1.Name = "toolStripMenuItem1"
        Me.toolStripMenuItem1.Size = New System.Drawing.Size(133, 6)
        '
        'exitToolStripMenuItem
        '
        Me.exitToolStripMenuItem.Image = CType(resources.GetObject("exitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.exitToolStripMenuItem.Name = "exitToolStripMenuItem"
        Me.exitToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.exitToolStripMenuItem.Text = "E&xit"
        '
        'contactsToolStripMenuItem
        '
        Me.contactsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addToolStripMenuItem, Me.removeToolStripMenuItem, Me.toolStripMenuItem2, Me.listAllContactsToolStripMenuItem})
        Me.contactsToolStripMenuItem.Name = "contactsToolStripMenuItem"
        Me.contactsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.contactsToolStripMenuItem.Text = "&Contacts"
        '
        'addToolStripMenuItem
        '
        Me.addToolStripMenuItem.Image = CType(resources.GetObject("addToolStripMenuItem.Image"), System.Drawing.Image)
        Me.addToolStripMenuItem.Name = "addToolStripMenuItem"
        Me.addToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.addToolStripMenuItem.Text = "&Add"
        '
        'removeToolStripMenuItem
        '
        Me.removeToolStripMenuItem.Image = CType(resources.GetObject("removeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.removeToolStripMenuItem.Name = "removeToolStripMenuItem"
        Me.removeToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.removeToolStripMenuItem.Text = "&Remove"
        '
        'toolStripMenuItem2
        '
        Me.toolStripMenuItem2.Name = "toolStripMenuItem2"
        Me.toolStripMenuItem2.Size = New System.Drawing.Size(170, 6)
        '
        'listAllContactsToolStripMenuItem
        '
        Me.listAllContactsToolStripMenuItem.Image = CType(resources.GetObject("listAllContactsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.listAllContactsToolStripMenuItem.Name = "listAllContactsToolStripMenuItem"
        Me.listAllContactsToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.listAllContactsToolStripMenuItem.Text = "&List All Contacts..."
        '
        'statusStrip1
        '
        Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslViewWho, Me.ToolStripStatusLabel1})
        Me.statusStrip1.Location = New System.Drawing.Point(0, 384)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(564, 22)
        Me.statusStrip1.TabIndex = 2
        Me.statusStrip1.Text = "statusStrip1"
        '
        'tslViewWho
        '
        Me.tslViewWho.Name = "tslViewWho"
        Me.tslViewWho.Size = New System.Drawing.Size(0, 17)
        '
        'splitContainer1
        '
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.splitContainer1.Panel1.Controls.Add(Me.splitContainer2)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.txtWorkPhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblWorkPhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.toolStrip1)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtEmailAddress)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblEmail)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtFax)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblFax)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtCellPhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblCellPhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtHousePhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblHousePhone)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtZipCode)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblZipCode)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtState)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblState)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtCity)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblCity)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtStreet)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblStreet)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtLastName)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblLastName)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtMiddleName)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblMiddleName)
        Me.splitContainer1.Panel2.Controls.Add(Me.txtFirstName)
        Me.splitContainer1.Panel2.Controls.Add(Me.lblFirstName)
        Me.splitContainer1.Size = New System.Drawing.Size(564, 360)
        Me.splitContainer1.SplitterDistance = 182
        Me.splitContainer1.TabIndex = 3
        '
        'splitContainer2
        '
        Me.splitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer2.Name = "splitContainer2"
        Me.splitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitContainer2.Panel1
        '
        Me.splitContainer2.Panel1.Controls.Add(Me.lstAlphas)
        '
        'splitContainer2.Panel2
        '
        Me.splitContainer2.Panel2.Controls.Add(Me.lstNames)
        Me.splitContainer2.Size = New System.Drawing.Size(182, 360)
        Me.splitContainer2.SplitterDistance = 168
        Me.splitContainer2.TabIndex = 0
        '
        'lstAlphas
        '
        Me.lstAlphas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAlphas.FormattingEnabled = True
        Me.lstAlphas.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.lstAlphas.Location = New System.Drawing.Point(0, 0)
        Me.lstAlphas.Name = "lstAlphas"
        Me.lstAlphas.Size = New System.Drawing.Size(182, 160)
        Me.lstAlphas.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.lstAlphas, "Select the first letter of the last name to view a list of matches below")
        '
        'lstNames
        '
        Me.lstNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstNames.FormattingEnabled = True
        Me.lstNames.Location = New System.Drawing.Point(0, 0)
        Me.lstNames.Name = "lstNames"
        Me.lstNames.Size = New System.Drawing.Size(182, 186)
        Me.lstNames.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lstNames, "Select a name to open it into the application")
        '
        'txtWorkPhone
        '
        Me.txtWorkPhone.Location = New System.Drawing.Point(89, 243)
        Me.txtWorkPhone.MaxLength = 13
        Me.txtWorkPhone.Name = "txtWorkPhone"
        Me.txtWorkPhone.Size = New System.Drawing.Size(142, 20)
        Me.txtWorkPhone.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtWorkPhone, "Contact work phone.")
        '
        'lblWorkPhone
        '
        Me.lblWorkPhone.AutoSize = True
        Me.lblWorkPhone.Location = New System.Drawing.Point(17, 246)
        Me.lblWorkPhone.Name = "lblWorkPhone"
        Me.lblWorkPhone.Size = New System.Drawing.Size(70, 13)
        Me.lblWorkPhone.TabIndex = 23
        Me.lblWorkPhone.Text = "Work Phone:"
        '
        'toolStrip1
        '
        Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddRecord, Me.tsbRemoveRecord, Me.toolStripSeparator2, Me.tspSearchTerm, Me.tsbFindContact, Me.toolStripSeparator5, Me.tsbSave, Me.toolStripSeparator4, Me.tsbNavBack, Me.tsbNavForward, Me.toolStripSeparator3, Me.tsbExit})
        Me.toolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.toolStrip1.Name = "toolStrip1"
        Me.toolStrip1.Size = New System.Drawing.Size(378, 25)
        Me.toolStrip1.TabIndex = 22
        Me.toolStrip1.Text = "toolStrip1"
        '
        'tsbAddRecord
        '
        Me.tsbAddRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddRecord.Image = CType(resources.GetObject("tsbAddRecord.Image"), System.Drawing.Image)
        Me.tsbAddRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddRecord.Name = "tsbAddRecord"
        Me.tsbAddRecord.Size = New System.Drawing.Size(23, 22)
        Me.tsbAddRecord.Text = "Add Record"
        '
        'tsbRemoveRecord
        '
        Me.tsbRemoveRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRemoveRecord.Image = CType(resources.GetObject("tsbRemoveRecord.Image"), System.Drawing.Image)
        Me.tsbRemoveRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRemoveRecord.Name = "tsbRemoveRecord"
        Me.tsbRemoveRecord.Size = New System.Drawing.Size(23, 22)
        Me.tsbRemoveRecord.Text = "Delete Current Record"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tspSearchTerm
        '
        Me.tspSearchTerm.Name = "tspSearchTerm"
        Me.tspSearchTerm.Size = New System.Drawing.Size(100, 25)
        Me.tspSearchTerm.ToolTipText = "Enter a last name and click on the search icon."
        '
        'tsbFindContact
        '
        Me.tsbFindContact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFindContact.Image = CType(resources.GetObject("tsbFindContact.Image"), System.Drawing.Image)
        Me.tsbFindContact.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFindContact.Name = "tsbFindContact"
        Me.tsbFindContact.Size = New System.Drawing.Size(23, 22)
        Me.tsbFindContact.Text = "Find Contact By Name"
        Me.tsbFindContact.ToolTipText = "Search for last name"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Save Current Data"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbNavBack
        '
        Me.tsbNavBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNavBack.Image = CType(resources.GetObject("tsbNavBack.Image"), System.Drawing.Image)
        Me.tsbNavBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNavBack.Name = "tsbNavBack"
        Me.tsbNavBack.Size = New System.Drawing.Size(23, 22)
        Me.tsbNavBack.Text = "Navigate Back to Previous Record"
        '
        'tsbNavForward
        '
        Me.tsbNavForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNavForward.Image = CType(resources.GetObject("tsbNavForward.Image"), System.Drawing.Image)
        Me.tsbNavForward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNavForward.Name = "tsbNavForward"
        Me.tsbNavForward.Size = New System.Drawing.Size(23, 22)
        Me.tsbNavForward.Text = "Navigate Forward to Next Record"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbExit
        '
        Me.tsbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExit.Image = CType(resources.GetObject("tsbExit.Image"), System.Drawing.Image)
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(23, 22)
        Me.tsbExit.Text = "Exit"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(89, 321)
        Me.txtEmailAddress.MaxLength = 40
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(225, 20)
        Me.txtEmailAddress.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtEmailAddress, "Contact email address.")
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(52, 324)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 20
        Me.lblEmail.Text = "Email:"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(89, 295)
        Me.txtFax.MaxLength = 13
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(142, 20)
        Me.txtFax.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtFax, "Contact fax number.")
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(60, 298)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(27, 13)
        Me.lblFax.TabIndex = 18
        Me.lblFax.Text = "Fax:"
        '
        'txtCellPhone
        '
        Me.txtCellPhone.Location = New System.Drawing.Point(89, 269)
        Me.txtCellPhone.MaxLength = 13
        Me.txtCellPhone.Name = "txtCellPhone"
        Me.txtCellPhone.Size = New System.Drawing.Size(142, 20)
        Me.txtCellPhone.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtCellPhone, "Contact cell phone.")
        '
        'lblCellPhone
        '
        Me.lblCellPhone.AutoSize = True
        Me.lblCellPhone.Location = New System.Drawing.Point(26, 272)
        Me.lblCellPhone.Name = "lblCellPhone"
        Me.lblCellPhone.Size = New System.Drawing.Size(61, 13)
        Me.lblCellPhone.TabIndex = 16
        Me.lblCellPhone.Text = "Cell Phone:"
        '
        'txtHousePhone
        '
        Me.txtHousePhone.Location = New System.Drawing.Point(89, 217)
        Me.txtHousePhone.MaxLength = 13
        Me.txtHousePhone.Name = "txtHousePhone"
        Me.txtHousePhone.Size = New System.Drawing.Size(142, 20)
        Me.txtHousePhone.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtHousePhone, "Contact home telephone number.")
        '
        'lblHousePhone
        '
        Me.lblHousePhone.AutoSize = True
        Me.lblHousePhone.Location = New System.Drawing.Point(15, 220)
        Me.lblHousePhone.Name = "lblHousePhone"
        Me.lblHousePhone.Size = New System.Drawing.Size(72, 13)
        Me.lblHousePhone.TabIndex = 14
        Me.lblHousePhone.Text = "Home Phone:"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(233, 179)
        Me.txtZipCode.MaxLength = 10
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(81, 20)
        Me.txtZipCode.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtZipCode, "Contact zip code.")
        '
        'lblZipCode
        '
        Me.lblZipCode.AutoSize = True
        Me.lblZipCode.Location = New System.Drawing.Point(178, 182)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(53, 13)
        Me.lblZipCode.TabIndex = 12
        Me.lblZipCode.Text = "Zip Code:"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(89, 179)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(81, 20)
        Me.txtState.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtState, "Contact state.")
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(52, 182)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(35, 13)
        Me.lblState.TabIndex = 10
        Me.lblState.Text = "State:"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(89, 153)
        Me.txtCity.MaxLength = 40
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(225, 20)
        Me.txtCity.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtCity, "Contact city.")
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(60, 156)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(27, 13)
        Me.lblCity.TabIndex = 8
        Me.lblCity.Text = "City:"
        '
        'txtStreet
        '
        Me.txtStreet.Location = New System.Drawing.Point(89, 127)
        Me.txtStreet.MaxLength = 40
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(225, 20)
        Me.txtStreet.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtStreet, "Contact street number and name.")
        '
        'lblStreet
        '
        Me.lblStreet.AutoSize = True
        Me.lblStreet.Location = New System.Drawing.Point(49, 130)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(38, 13)
        Me.lblStreet.TabIndex = 6
        Me.lblStreet.Text = "Street:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(89, 89)
        Me.txtLastName.MaxLength = 40
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(225, 20)
        Me.txtLastName.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtLastName, "Contact last name.")
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(27, 92)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(61, 13)
        Me.lblLastName.TabIndex = 4
        Me.lblLastName.Text = "Last Name:"
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Location = New System.Drawing.Point(89, 63)
        Me.txtMiddleName.MaxLength = 40
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(225, 20)
        Me.txtMiddleName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtMiddleName, "Contact middle name.")
        '
        'lblMiddleName
        '
        Me.lblMiddleName.AutoSize = True
        Me.lblMiddleName.Location = New System.Drawing.Point(16, 66)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.Size = New System.Drawing.Size(72, 13)
        Me.lblMiddleName.TabIndex = 2
        Me.lblMiddleName.Text = "Middle Name:"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(89, 37)
        Me.txtFirstName.MaxLength = 40
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(225, 20)
        Me.txtFirstName.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtFirstName, "Contact first name.")
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(27, 40)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(60, 13)
        Me.lblFirstName.TabIndex = 0
        Me.lblFirstName.Text = "First Name:"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'frmContactBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 406)
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.statusStrip1)
        Me.Controls.Add(Me.menuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmContactBook"
        Me.Text = "Contact Book"
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.statusStrip1.ResumeLayout(False)
        Me.statusStrip1.PerformLayout()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        Me.splitContainer1.Panel2.PerformLayout()
        Me.splitContainer1.ResumeLayout(False)
        Me.splitContainer2.Panel1.ResumeLayout(False)
        Me.splitContainer2.Panel2.ResumeLayout(False)
        Me.splitContainer2.ResumeLayout(False)
        Me.toolStrip1.ResumeLayout(False)
        Me.toolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents menuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents fileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents newToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents openToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents saveStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents saveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents exitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents contactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents addToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents removeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents listAllContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents statusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents tslViewWho As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents splitContainer2 As System.Windows.Forms.SplitContainer
    Private WithEvents lstAlphas As System.Windows.Forms.ListBox
    Private WithEvents lstNames As System.Windows.Forms.ListBox
    Private WithEvents txtWorkPhone As System.Windows.Forms.TextBox
    Private WithEvents lblWorkPhone As System.Windows.Forms.Label
    Private WithEvents toolStrip1 As System.Windows.Forms.ToolStrip
    Private WithEvents tsbAddRecord As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbRemoveRecord As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tspSearchTerm As System.Windows.Forms.ToolStripTextBox
    Private WithEvents tsbFindContact As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsbNavBack As System.Windows.Forms.ToolStripButton
    Private WithEvents tsbNavForward As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Private WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Private WithEvents lblEmail As System.Windows.Forms.Label
    Private WithEvents txtFax As System.Windows.Forms.TextBox
    Private WithEvents lblFax As System.Windows.Forms.Label
    Private WithEvents txtCellPhone As System.Windows.Forms.TextBox
    Private WithEvents lblCellPhone As System.Windows.Forms.Label
    Private WithEvents txtHousePhone As System.Windows.Forms.TextBox
    Private WithEvents lblHousePhone As System.Windows.Forms.Label
    Private WithEvents txtZipCode As System.Windows.Forms.TextBox
    Private WithEvents lblZipCode As System.Windows.Forms.Label
    Private WithEvents txtState As System.Windows.Forms.TextBox
    Private WithEvents lblState As System.Windows.Forms.Label
    Private WithEvents txtCity As System.Windows.Forms.TextBox
    Private WithEvents lblCity As System.Windows.Forms.Label
    Private WithEvents txtStreet As System.Windows.Forms.TextBox
    Private WithEvents lblStreet As System.Windows.Forms.Label
    Private WithEvents txtLastName As System.Windows.Forms.TextBox
    Private WithEvents lblLastName As System.Windows.Forms.Label
    Private WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Private WithEvents lblMiddleName As System.Windows.Forms.Label
    Private WithEvents txtFirstName As System.Windows.Forms.TextBox
    Private WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
