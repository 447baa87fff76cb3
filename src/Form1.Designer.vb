<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radAttack = New System.Windows.Forms.RadioButton()
        Me.radHeal = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radPunch = New System.Windows.Forms.RadioButton()
        Me.radBomb = New System.Windows.Forms.RadioButton()
        Me.radShotgun = New System.Windows.Forms.RadioButton()
        Me.radSword = New System.Windows.Forms.RadioButton()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.pbrMine = New System.Windows.Forms.ProgressBar()
        Me.pbrDragon = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.lblYourHealth = New System.Windows.Forms.Label()
        Me.lblDragonHealth = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radAttack)
        Me.GroupBox1.Controls.Add(Me.radHeal)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(109, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choices"
        '
        'radAttack
        '
        Me.radAttack.AutoSize = True
        Me.radAttack.Location = New System.Drawing.Point(9, 42)
        Me.radAttack.Name = "radAttack"
        Me.radAttack.Size = New System.Drawing.Size(72, 17)
        Me.radAttack.TabIndex = 1
        Me.radAttack.TabStop = True
        Me.radAttack.Text = "Attack 2X"
        Me.radAttack.UseVisualStyleBackColor = True
        '
        'radHeal
        '
        Me.radHeal.AutoSize = True
        Me.radHeal.Location = New System.Drawing.Point(9, 19)
        Me.radHeal.Name = "radHeal"
        Me.radHeal.Size = New System.Drawing.Size(93, 17)
        Me.radHeal.TabIndex = 0
        Me.radHeal.TabStop = True
        Me.radHeal.Text = "Heal +  Attack"
        Me.radHeal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radPunch)
        Me.GroupBox2.Controls.Add(Me.radBomb)
        Me.GroupBox2.Controls.Add(Me.radShotgun)
        Me.GroupBox2.Controls.Add(Me.radSword)
        Me.GroupBox2.Location = New System.Drawing.Point(127, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(92, 116)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Weapons"
        '
        'radPunch
        '
        Me.radPunch.AutoSize = True
        Me.radPunch.Location = New System.Drawing.Point(18, 88)
        Me.radPunch.Name = "radPunch"
        Me.radPunch.Size = New System.Drawing.Size(56, 17)
        Me.radPunch.TabIndex = 4
        Me.radPunch.TabStop = True
        Me.radPunch.Text = "Punch"
        Me.radPunch.UseVisualStyleBackColor = True
        '
        'radBomb
        '
        Me.radBomb.AutoSize = True
        Me.radBomb.Location = New System.Drawing.Point(18, 65)
        Me.radBomb.Name = "radBomb"
        Me.radBomb.Size = New System.Drawing.Size(52, 17)
        Me.radBomb.TabIndex = 3
        Me.radBomb.TabStop = True
        Me.radBomb.Text = "Bomb"
        Me.radBomb.UseVisualStyleBackColor = True
        '
        'radShotgun
        '
        Me.radShotgun.AutoSize = True
        Me.radShotgun.Location = New System.Drawing.Point(18, 42)
        Me.radShotgun.Name = "radShotgun"
        Me.radShotgun.Size = New System.Drawing.Size(65, 17)
        Me.radShotgun.TabIndex = 2
        Me.radShotgun.TabStop = True
        Me.radShotgun.Text = "Shotgun"
        Me.radShotgun.UseVisualStyleBackColor = True
        '
        'radSword
        '
        Me.radSword.AutoSize = True
        Me.radSword.Location = New System.Drawing.Point(18, 19)
        Me.radSword.Name = "radSword"
        Me.radSword.Size = New System.Drawing.Size(55, 17)
        Me.radSword.TabIndex = 1
        Me.radSword.TabStop = True
        Me.radSword.Text = "Sword"
        Me.radSword.UseVisualStyleBackColor = True
        '
        'btnGo
        '
        Me.btnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.Location = New System.Drawing.Point(12, 90)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(109, 38)
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "GO!"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'pbrMine
        '
        Me.pbrMine.Location = New System.Drawing.Point(12, 303)
        Me.pbrMine.Name = "pbrMine"
        Me.pbrMine.Size = New System.Drawing.Size(100, 23)
        Me.pbrMine.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbrMine.TabIndex = 3
        '
        'pbrDragon
        '
        Me.pbrDragon.Location = New System.Drawing.Point(119, 303)
        Me.pbrDragon.Name = "pbrDragon"
        Me.pbrDragon.Size = New System.Drawing.Size(100, 23)
        Me.pbrDragon.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Your Health"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(127, 287)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Dragon's Health"
        '
        'lblOutput
        '
        Me.lblOutput.Location = New System.Drawing.Point(12, 131)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(207, 156)
        Me.lblOutput.TabIndex = 7
        '
        'lblYourHealth
        '
        Me.lblYourHealth.AutoSize = True
        Me.lblYourHealth.Location = New System.Drawing.Point(30, 333)
        Me.lblYourHealth.Name = "lblYourHealth"
        Me.lblYourHealth.Size = New System.Drawing.Size(0, 13)
        Me.lblYourHealth.TabIndex = 8
        '
        'lblDragonHealth
        '
        Me.lblDragonHealth.AutoSize = True
        Me.lblDragonHealth.Location = New System.Drawing.Point(127, 333)
        Me.lblDragonHealth.Name = "lblDragonHealth"
        Me.lblDragonHealth.Size = New System.Drawing.Size(0, 13)
        Me.lblDragonHealth.TabIndex = 9
        '
        'Form1
        '
        Me.AcceptButton = Me.btnGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(231, 355)
        Me.Controls.Add(Me.lblDragonHealth)
        Me.Controls.Add(Me.lblYourHealth)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbrDragon)
        Me.Controls.Add(Me.pbrMine)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form1"
        Me.Text = "Slay the Dragon!"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents radAttack As RadioButton
    Friend WithEvents radHeal As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents radPunch As RadioButton
    Friend WithEvents radBomb As RadioButton
    Friend WithEvents radShotgun As RadioButton
    Friend WithEvents radSword As RadioButton
    Friend WithEvents btnGo As Button
    Friend WithEvents pbrMine As ProgressBar
    Friend WithEvents pbrDragon As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblOutput As Label
    Friend WithEvents lblYourHealth As Label
    Friend WithEvents lblDragonHealth As Label
End Class
