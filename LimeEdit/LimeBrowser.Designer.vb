<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LimeBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LimeBrowser))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Back = New System.Windows.Forms.ToolStripButton()
        Me.Forward = New System.Windows.Forms.ToolStripButton()
        Me.StopLoading = New System.Windows.Forms.ToolStripButton()
        Me.RefreshImage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.Go = New System.Windows.Forms.ToolStripButton()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePageAsHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportPageToLimeEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopEditingPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Back, Me.Forward, Me.StopLoading, Me.RefreshImage, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.Go})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(844, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Back
        '
        Me.Back.AccessibleDescription = ""
        Me.Back.AccessibleName = ""
        Me.Back.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Back.Image = My.Resources.Resources.Back
        Me.Back.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Back.Name = "Back"
        Me.Back.Size = New System.Drawing.Size(23, 22)
        Me.Back.Text = "Back"
        '
        'Forward
        '
        Me.Forward.AccessibleDescription = ""
        Me.Forward.AccessibleName = ""
        Me.Forward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Forward.Image = My.Resources.Resources.forward
        Me.Forward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Forward.Name = "Forward"
        Me.Forward.Size = New System.Drawing.Size(23, 22)
        Me.Forward.Text = "Forward"
        '
        'StopLoading
        '
        Me.StopLoading.AccessibleDescription = ""
        Me.StopLoading.AccessibleName = ""
        Me.StopLoading.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StopLoading.Image = My.Resources.Resources._StopImage
        Me.StopLoading.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StopLoading.Name = "StopLoading"
        Me.StopLoading.Size = New System.Drawing.Size(23, 22)
        Me.StopLoading.Text = "Stop"
        '
        'RefreshImage
        '
        Me.RefreshImage.AccessibleDescription = ""
        Me.RefreshImage.AccessibleName = ""
        Me.RefreshImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshImage.Image = My.Resources.Resources.RefreshDocViewHS
        Me.RefreshImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshImage.Name = "RefreshImage"
        Me.RefreshImage.Size = New System.Drawing.Size(23, 22)
        Me.RefreshImage.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AccessibleDescription = ""
        Me.ToolStripSeparator1.AccessibleName = "Stop"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleDescription = ""
        Me.ToolStripTextBox1.AccessibleName = ""
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(600, 25)
        Me.ToolStripTextBox1.Text = "http://www.htmleditorhome.example/"
        '
        'Go
        '
        Me.Go.AccessibleDescription = ""
        Me.Go.AccessibleName = ""
        Me.Go.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Go.Image = My.Resources.Resources.FormRunHS
        Me.Go.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Go.Name = "Go"
        Me.Go.Size = New System.Drawing.Size(23, 22)
        Me.Go.Text = "Go"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 49)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(844, 428)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.Url = New System.Uri("http://www.htmleditorhome.example/", System.UriKind.Absolute)
        '
        'Timer1
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(844, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavePageAsHTMLToolStripMenuItem, Me.ImportPageToLimeEditToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SavePageAsHTMLToolStripMenuItem
        '
        Me.SavePageAsHTMLToolStripMenuItem.Name = "SavePageAsHTMLToolStripMenuItem"
        Me.SavePageAsHTMLToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SavePageAsHTMLToolStripMenuItem.Text = "Save Page As HTML"
        '
        'ImportPageToLimeEditToolStripMenuItem
        '
        Me.ImportPageToLimeEditToolStripMenuItem.Name = "ImportPageToLimeEditToolStripMenuItem"
        Me.ImportPageToLimeEditToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ImportPageToLimeEditToolStripMenuItem.Text = "Import Page to LimeEdit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(199, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditPageToolStripMenuItem, Me.StopEditingPageToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'EditPageToolStripMenuItem
        '
        Me.EditPageToolStripMenuItem.Name = "EditPageToolStripMenuItem"
        Me.EditPageToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EditPageToolStripMenuItem.Text = "Edit Page"
        '
        'StopEditingPageToolStripMenuItem
        '
        Me.StopEditingPageToolStripMenuItem.Name = "StopEditingPageToolStripMenuItem"
        Me.StopEditingPageToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.StopEditingPageToolStripMenuItem.Text = "Stop Editing Page"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "HTML Documents|*.html|All Files|*.*"
        '
        'LimeBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 477)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "LimeBrowser"
        Me.Text = "LimeBrowser"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Back As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Forward As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Go As System.Windows.Forms.ToolStripButton
    Friend WithEvents StopLoading As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopEditingPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePageAsHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImportPageToLimeEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
