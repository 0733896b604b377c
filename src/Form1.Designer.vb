<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash2 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash3 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash4 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash5 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash6 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash7 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.AxShockwaveFlash8 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.AxShockwaveFlash5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.AxShockwaveFlash6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.AxShockwaveFlash7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.AxShockwaveFlash8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(-4, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(742, 583)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.AxShockwaveFlash1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(734, 557)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Compte N°1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(571, 457)
        Me.AxShockwaveFlash1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.AxShockwaveFlash2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(734, 557)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Compte N°2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash2
        '
        Me.AxShockwaveFlash2.Enabled = True
        Me.AxShockwaveFlash2.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash2.Name = "AxShockwaveFlash2"
        Me.AxShockwaveFlash2.OcxState = CType(resources.GetObject("AxShockwaveFlash2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash2.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash2.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.AxShockwaveFlash3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(734, 557)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Compte N°3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash3
        '
        Me.AxShockwaveFlash3.Enabled = True
        Me.AxShockwaveFlash3.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash3.Name = "AxShockwaveFlash3"
        Me.AxShockwaveFlash3.OcxState = CType(resources.GetObject("AxShockwaveFlash3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash3.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash3.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.AxShockwaveFlash4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(734, 557)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Compte N°4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash4
        '
        Me.AxShockwaveFlash4.Enabled = True
        Me.AxShockwaveFlash4.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash4.Name = "AxShockwaveFlash4"
        Me.AxShockwaveFlash4.OcxState = CType(resources.GetObject("AxShockwaveFlash4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash4.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash4.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.AxShockwaveFlash5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(734, 557)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Compte N°5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash5
        '
        Me.AxShockwaveFlash5.Enabled = True
        Me.AxShockwaveFlash5.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash5.Name = "AxShockwaveFlash5"
        Me.AxShockwaveFlash5.OcxState = CType(resources.GetObject("AxShockwaveFlash5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash5.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash5.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.AxShockwaveFlash6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(734, 557)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Compte N°6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash6
        '
        Me.AxShockwaveFlash6.Enabled = True
        Me.AxShockwaveFlash6.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash6.Name = "AxShockwaveFlash6"
        Me.AxShockwaveFlash6.OcxState = CType(resources.GetObject("AxShockwaveFlash6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash6.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash6.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.AxShockwaveFlash7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(734, 557)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Compte N°7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash7
        '
        Me.AxShockwaveFlash7.Enabled = True
        Me.AxShockwaveFlash7.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash7.Name = "AxShockwaveFlash7"
        Me.AxShockwaveFlash7.OcxState = CType(resources.GetObject("AxShockwaveFlash7.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash7.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash7.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.AxShockwaveFlash8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(734, 557)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Compte N°8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'AxShockwaveFlash8
        '
        Me.AxShockwaveFlash8.Enabled = True
        Me.AxShockwaveFlash8.Location = New System.Drawing.Point(-4, -27)
        Me.AxShockwaveFlash8.Name = "AxShockwaveFlash8"
        Me.AxShockwaveFlash8.OcxState = CType(resources.GetObject("AxShockwaveFlash8.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash8.Size = New System.Drawing.Size(739, 556)
        Me.AxShockwaveFlash8.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(554, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 582)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.Text = "Dofus -MultiCompte-"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.AxShockwaveFlash2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.AxShockwaveFlash3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.AxShockwaveFlash4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.AxShockwaveFlash5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.AxShockwaveFlash6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.AxShockwaveFlash7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.AxShockwaveFlash8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents AxShockwaveFlash2 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash3 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash4 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash5 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash6 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash7 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AxShockwaveFlash8 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
