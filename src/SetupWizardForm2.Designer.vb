<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupWizardForm2
    Inherits MainForm

    'Form override dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupWizardForm2))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.lbl = New DevExpress.XtraEditors.LabelControl()
        Me.tbFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.WizardPage2 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.openFile = New System.Windows.Forms.OpenFileDialog()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.tbFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.CancelText = "Annulla"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Fine"
        Me.WizardControl1.HeaderImage = ImageResources.aacd
        Me.WizardControl1.Image = ImageResources.aacd
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "&Avanti"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2})
        Me.WizardControl1.PreviousText = "Indie&tro"
        Me.WizardControl1.Size = New System.Drawing.Size(657, 399)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Fare clic su Avanti per continuare."
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(440, 266)
        Me.WelcomeWizardPage1.Text = "Benvenuto nella procedura guidata di Setup"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.lbl)
        Me.WizardPage1.Controls.Add(Me.tbFile)
        Me.WizardPage1.DescriptionText = "Selezionare il file XML con la locazione del database"
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(625, 254)
        Me.WizardPage1.Text = "Locazione Database"
        '
        'lbl
        '
        Me.lbl.Location = New System.Drawing.Point(14, 36)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(80, 13)
        Me.lbl.TabIndex = 1
        Me.lbl.Text = "File Locator XML"
        '
        'tbFile
        '
        Me.tbFile.Location = New System.Drawing.Point(14, 55)
        Me.tbFile.Name = "tbFile"
        Me.tbFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aacr, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.tbFile.Size = New System.Drawing.Size(596, 22)
        Me.tbFile.TabIndex = 0
        '
        'WizardPage2
        '
        Me.WizardPage2.FinishText = "Ora è possibile fare clic sul pulsante ""Fine"" nella procedura guidata di Setup p" & _
    "er continuare l'installazione."
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.ProceedText = "Togliere il segno di spunta dalla casella di controllo se non si desidera aprire " & _
    "i file con il registro guida."
        Me.WizardPage2.Size = New System.Drawing.Size(440, 266)
        Me.WizardPage2.Text = "Completamento della procedura guidata di Setup"
        '
        'openFile
        '
        Me.openFile.FileName = "db_manifest.xml"
        '
        'SetupWizardForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(657, 399)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "SetupWizardForm2"
        Me.SetAutoMaximized(True)
        Me.Text = "Fenrorix Setup"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.tbFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents lbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents openFile As System.Windows.Forms.OpenFileDialog
End Class
