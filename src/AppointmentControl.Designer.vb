<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class AppointmentControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutHost = New DevExpress.XtraLayout.LayoutControl()
        Me.EnterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WaitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EnterItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutHost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutHost.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutHost
        '
        Me.LayoutHost.Controls.Add(Me.EnterButton)
        Me.LayoutHost.Controls.Add(Me.WaitButton)
        Me.LayoutHost.Controls.Add(Me.CancelButton)
        Me.LayoutHost.Controls.Add(Me.NotesMemo)
        Me.LayoutHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutHost.Location = New System.Drawing.Point(0, 0)
        Me.LayoutHost.Name = "ctlContainer"
        Me.LayoutHost.Root = Me.LayoutRoot
        Me.LayoutHost.Size = New System.Drawing.Size(857, 124)
        Me.LayoutHost.TabIndex = 0
        Me.LayoutHost.Text = "ctlContainer"
        '
        'EnterButton
        '
        Me.EnterButton.Image = ImageResources.TerminaAppuntamento
        Me.EnterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.EnterButton.Location = New System.Drawing.Point(467, 12)
        Me.EnterButton.Name = "btn_out"
        Me.EnterButton.Size = New System.Drawing.Size(121, 100)
        Me.EnterButton.StyleController = Me.LayoutHost
        Me.EnterButton.TabIndex = 7
        Me.EnterButton.Text = "FATTO"
        '
        'WaitButton
        '
        Me.WaitButton.Image = ImageResources.RichiestaContinua
        Me.WaitButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.WaitButton.Location = New System.Drawing.Point(592, 12)
        Me.WaitButton.Name = "btn_in"
        Me.WaitButton.Size = New System.Drawing.Size(129, 100)
        Me.WaitButton.StyleController = Me.LayoutHost
        Me.WaitButton.TabIndex = 6
        Me.WaitButton.Text = "IN ATTESA"
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.FattoRapido
        Me.CancelButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CancelButton.Location = New System.Drawing.Point(725, 12)
        Me.CancelButton.Name = "btn_outAtt"
        Me.CancelButton.Size = New System.Drawing.Size(120, 100)
        Me.CancelButton.StyleController = Me.LayoutHost
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "OUT ATTESA"
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(12, 12)
        Me.NotesMemo.Name = "ctlTimeService"
        Me.NotesMemo.Size = New System.Drawing.Size(451, 100)
        Me.NotesMemo.StyleController = Me.LayoutHost
        Me.NotesMemo.TabIndex = 4
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = "Root"
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NotesItem, Me.CancelButtonItem, Me.CancelItem, Me.EnterItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = "Root"
        Me.LayoutRoot.Size = New System.Drawing.Size(857, 124)
        Me.LayoutRoot.Text = "Root"
        Me.LayoutRoot.TextVisible = False
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.NotesMemo
        Me.NotesItem.CustomizationFormText = "layoutTimeService"
        Me.NotesItem.Location = New System.Drawing.Point(0, 0)
        Me.NotesItem.Name = "layoutTimeService"
        Me.NotesItem.Size = New System.Drawing.Size(455, 104)
        Me.NotesItem.Text = "Note"
        Me.NotesItem.TextLocation = DevExpress.Utils.Locations.Right
        Me.NotesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NotesItem.TextToControlDistance = 0
        Me.NotesItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "layoutOUT"
        Me.CancelButtonItem.Location = New System.Drawing.Point(713, 0)
        Me.CancelButtonItem.MinSize = New System.Drawing.Size(83, 26)
        Me.CancelButtonItem.Name = "layoutOUT"
        Me.CancelButtonItem.Size = New System.Drawing.Size(124, 104)
        Me.CancelButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CancelButtonItem.Text = "layoutOUT"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.WaitButton
        Me.CancelItem.CustomizationFormText = "layoutIN"
        Me.CancelItem.Location = New System.Drawing.Point(580, 0)
        Me.CancelItem.MinSize = New System.Drawing.Size(109, 26)
        Me.CancelItem.Name = "layoutIN"
        Me.CancelItem.Size = New System.Drawing.Size(133, 104)
        Me.CancelItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CancelItem.Text = "layoutIN"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'EnterItem
        '
        Me.EnterItem.Control = Me.EnterButton
        Me.EnterItem.CustomizationFormText = "layoutOutAtt"
        Me.EnterItem.Location = New System.Drawing.Point(455, 0)
        Me.EnterItem.MinSize = New System.Drawing.Size(83, 26)
        Me.EnterItem.Name = "layoutOutAtt"
        Me.EnterItem.Size = New System.Drawing.Size(125, 104)
        Me.EnterItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EnterItem.Text = "layoutOutAtt"
        Me.EnterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EnterItem.TextToControlDistance = 0
        Me.EnterItem.TextVisible = False
        '
        'AppointmentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutHost)
        Me.Name = "ti"
        Me.Size = New System.Drawing.Size(857, 124)
        CType(Me.LayoutHost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutHost.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnterItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutHost As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EnterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WaitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem

End Class
