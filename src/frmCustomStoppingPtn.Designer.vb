<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomStoppingPtn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomStoppingPtn))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtPtn1 = New System.Windows.Forms.TextBox()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.txtPtn10 = New System.Windows.Forms.TextBox()
        Me.txtPtn19 = New System.Windows.Forms.TextBox()
        Me.txtPtn2 = New System.Windows.Forms.TextBox()
        Me.txtPtn3 = New System.Windows.Forms.TextBox()
        Me.txtPtn4 = New System.Windows.Forms.TextBox()
        Me.txtPtn5 = New System.Windows.Forms.TextBox()
        Me.txtPtn6 = New System.Windows.Forms.TextBox()
        Me.txtPtn7 = New System.Windows.Forms.TextBox()
        Me.txtPtn8 = New System.Windows.Forms.TextBox()
        Me.txtPtn9 = New System.Windows.Forms.TextBox()
        Me.txtPtn18 = New System.Windows.Forms.TextBox()
        Me.txtPtn17 = New System.Windows.Forms.TextBox()
        Me.txtPtn16 = New System.Windows.Forms.TextBox()
        Me.txtPtn15 = New System.Windows.Forms.TextBox()
        Me.txtPtn14 = New System.Windows.Forms.TextBox()
        Me.txtPtn13 = New System.Windows.Forms.TextBox()
        Me.txtPtn12 = New System.Windows.Forms.TextBox()
        Me.txtPtn11 = New System.Windows.Forms.TextBox()
        Me.txtPtn27 = New System.Windows.Forms.TextBox()
        Me.txtPtn26 = New System.Windows.Forms.TextBox()
        Me.txtPtn25 = New System.Windows.Forms.TextBox()
        Me.txtPtn24 = New System.Windows.Forms.TextBox()
        Me.txtPtn23 = New System.Windows.Forms.TextBox()
        Me.txtPtn22 = New System.Windows.Forms.TextBox()
        Me.txtPtn21 = New System.Windows.Forms.TextBox()
        Me.txtPtn20 = New System.Windows.Forms.TextBox()
        Me.btnSubmitSP = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.txtServiceType = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Google Sans", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-8, -4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(602, 60)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Custom Stopping Pattern"
        '
        'txtPtn1
        '
        Me.txtPtn1.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPtn1.Location = New System.Drawing.Point(12, 142)
        Me.txtPtn1.Name = "txtPtn1"
        Me.txtPtn1.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn1.TabIndex = 1
        '
        'lblInstructions
        '
        Me.lblInstructions.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblInstructions.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.Location = New System.Drawing.Point(12, 56)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(776, 31)
        Me.lblInstructions.TabIndex = 2
        Me.lblInstructions.Text = "Enter a custom stopping pattern for the custom service."
        Me.lblInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPtn10
        '
        Me.txtPtn10.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn10.Location = New System.Drawing.Point(280, 142)
        Me.txtPtn10.Name = "txtPtn10"
        Me.txtPtn10.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn10.TabIndex = 3
        '
        'txtPtn19
        '
        Me.txtPtn19.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn19.Location = New System.Drawing.Point(549, 142)
        Me.txtPtn19.Name = "txtPtn19"
        Me.txtPtn19.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn19.TabIndex = 4
        '
        'txtPtn2
        '
        Me.txtPtn2.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn2.Location = New System.Drawing.Point(12, 179)
        Me.txtPtn2.Name = "txtPtn2"
        Me.txtPtn2.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn2.TabIndex = 5
        '
        'txtPtn3
        '
        Me.txtPtn3.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn3.Location = New System.Drawing.Point(12, 216)
        Me.txtPtn3.Name = "txtPtn3"
        Me.txtPtn3.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn3.TabIndex = 6
        '
        'txtPtn4
        '
        Me.txtPtn4.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn4.Location = New System.Drawing.Point(12, 253)
        Me.txtPtn4.Name = "txtPtn4"
        Me.txtPtn4.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn4.TabIndex = 7
        '
        'txtPtn5
        '
        Me.txtPtn5.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn5.Location = New System.Drawing.Point(12, 290)
        Me.txtPtn5.Name = "txtPtn5"
        Me.txtPtn5.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn5.TabIndex = 8
        '
        'txtPtn6
        '
        Me.txtPtn6.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn6.Location = New System.Drawing.Point(12, 327)
        Me.txtPtn6.Name = "txtPtn6"
        Me.txtPtn6.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn6.TabIndex = 9
        '
        'txtPtn7
        '
        Me.txtPtn7.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn7.Location = New System.Drawing.Point(12, 364)
        Me.txtPtn7.Name = "txtPtn7"
        Me.txtPtn7.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn7.TabIndex = 10
        '
        'txtPtn8
        '
        Me.txtPtn8.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn8.Location = New System.Drawing.Point(12, 401)
        Me.txtPtn8.Name = "txtPtn8"
        Me.txtPtn8.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn8.TabIndex = 11
        '
        'txtPtn9
        '
        Me.txtPtn9.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn9.Location = New System.Drawing.Point(12, 438)
        Me.txtPtn9.Name = "txtPtn9"
        Me.txtPtn9.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn9.TabIndex = 12
        '
        'txtPtn18
        '
        Me.txtPtn18.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn18.Location = New System.Drawing.Point(280, 438)
        Me.txtPtn18.Name = "txtPtn18"
        Me.txtPtn18.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn18.TabIndex = 20
        '
        'txtPtn17
        '
        Me.txtPtn17.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn17.Location = New System.Drawing.Point(280, 401)
        Me.txtPtn17.Name = "txtPtn17"
        Me.txtPtn17.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn17.TabIndex = 19
        '
        'txtPtn16
        '
        Me.txtPtn16.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn16.Location = New System.Drawing.Point(280, 364)
        Me.txtPtn16.Name = "txtPtn16"
        Me.txtPtn16.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn16.TabIndex = 18
        '
        'txtPtn15
        '
        Me.txtPtn15.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn15.Location = New System.Drawing.Point(280, 327)
        Me.txtPtn15.Name = "txtPtn15"
        Me.txtPtn15.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn15.TabIndex = 17
        '
        'txtPtn14
        '
        Me.txtPtn14.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn14.Location = New System.Drawing.Point(280, 290)
        Me.txtPtn14.Name = "txtPtn14"
        Me.txtPtn14.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn14.TabIndex = 16
        '
        'txtPtn13
        '
        Me.txtPtn13.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn13.Location = New System.Drawing.Point(280, 253)
        Me.txtPtn13.Name = "txtPtn13"
        Me.txtPtn13.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn13.TabIndex = 15
        '
        'txtPtn12
        '
        Me.txtPtn12.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn12.Location = New System.Drawing.Point(280, 216)
        Me.txtPtn12.Name = "txtPtn12"
        Me.txtPtn12.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn12.TabIndex = 14
        '
        'txtPtn11
        '
        Me.txtPtn11.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn11.Location = New System.Drawing.Point(280, 179)
        Me.txtPtn11.Name = "txtPtn11"
        Me.txtPtn11.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn11.TabIndex = 13
        '
        'txtPtn27
        '
        Me.txtPtn27.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn27.Location = New System.Drawing.Point(549, 438)
        Me.txtPtn27.Name = "txtPtn27"
        Me.txtPtn27.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn27.TabIndex = 28
        '
        'txtPtn26
        '
        Me.txtPtn26.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn26.Location = New System.Drawing.Point(549, 401)
        Me.txtPtn26.Name = "txtPtn26"
        Me.txtPtn26.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn26.TabIndex = 27
        '
        'txtPtn25
        '
        Me.txtPtn25.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn25.Location = New System.Drawing.Point(549, 364)
        Me.txtPtn25.Name = "txtPtn25"
        Me.txtPtn25.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn25.TabIndex = 26
        '
        'txtPtn24
        '
        Me.txtPtn24.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn24.Location = New System.Drawing.Point(549, 327)
        Me.txtPtn24.Name = "txtPtn24"
        Me.txtPtn24.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn24.TabIndex = 25
        '
        'txtPtn23
        '
        Me.txtPtn23.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn23.Location = New System.Drawing.Point(549, 290)
        Me.txtPtn23.Name = "txtPtn23"
        Me.txtPtn23.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn23.TabIndex = 24
        '
        'txtPtn22
        '
        Me.txtPtn22.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn22.Location = New System.Drawing.Point(549, 253)
        Me.txtPtn22.Name = "txtPtn22"
        Me.txtPtn22.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn22.TabIndex = 23
        '
        'txtPtn21
        '
        Me.txtPtn21.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn21.Location = New System.Drawing.Point(549, 216)
        Me.txtPtn21.Name = "txtPtn21"
        Me.txtPtn21.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn21.TabIndex = 22
        '
        'txtPtn20
        '
        Me.txtPtn20.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPtn20.Location = New System.Drawing.Point(549, 179)
        Me.txtPtn20.Name = "txtPtn20"
        Me.txtPtn20.Size = New System.Drawing.Size(239, 31)
        Me.txtPtn20.TabIndex = 21
        '
        'btnSubmitSP
        '
        Me.btnSubmitSP.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSubmitSP.FlatAppearance.BorderSize = 0
        Me.btnSubmitSP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubmitSP.Font = New System.Drawing.Font("Google Sans", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmitSP.Location = New System.Drawing.Point(171, 476)
        Me.btnSubmitSP.Name = "btnSubmitSP"
        Me.btnSubmitSP.Size = New System.Drawing.Size(617, 47)
        Me.btnSubmitSP.TabIndex = 29
        Me.btnSubmitSP.Text = "Submit to board"
        Me.btnSubmitSP.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.NavajoWhite
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Google Sans", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(12, 476)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(153, 47)
        Me.btnClear.TabIndex = 30
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'tmrTick
        '
        Me.tmrTick.Enabled = True
        '
        'txtServiceType
        '
        Me.txtServiceType.Font = New System.Drawing.Font("Google Sans", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtServiceType.Location = New System.Drawing.Point(355, 92)
        Me.txtServiceType.Name = "txtServiceType"
        Me.txtServiceType.Size = New System.Drawing.Size(433, 31)
        Me.txtServiceType.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label1.Font = New System.Drawing.Font("Google Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(337, 31)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Service Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCustomStoppingPtn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 535)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtServiceType)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSubmitSP)
        Me.Controls.Add(Me.txtPtn27)
        Me.Controls.Add(Me.txtPtn26)
        Me.Controls.Add(Me.txtPtn25)
        Me.Controls.Add(Me.txtPtn24)
        Me.Controls.Add(Me.txtPtn23)
        Me.Controls.Add(Me.txtPtn22)
        Me.Controls.Add(Me.txtPtn21)
        Me.Controls.Add(Me.txtPtn20)
        Me.Controls.Add(Me.txtPtn18)
        Me.Controls.Add(Me.txtPtn17)
        Me.Controls.Add(Me.txtPtn16)
        Me.Controls.Add(Me.txtPtn15)
        Me.Controls.Add(Me.txtPtn14)
        Me.Controls.Add(Me.txtPtn13)
        Me.Controls.Add(Me.txtPtn12)
        Me.Controls.Add(Me.txtPtn11)
        Me.Controls.Add(Me.txtPtn9)
        Me.Controls.Add(Me.txtPtn8)
        Me.Controls.Add(Me.txtPtn7)
        Me.Controls.Add(Me.txtPtn6)
        Me.Controls.Add(Me.txtPtn5)
        Me.Controls.Add(Me.txtPtn4)
        Me.Controls.Add(Me.txtPtn3)
        Me.Controls.Add(Me.txtPtn2)
        Me.Controls.Add(Me.txtPtn19)
        Me.Controls.Add(Me.txtPtn10)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.txtPtn1)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCustomStoppingPtn"
        Me.Text = "MetroSpec: Custom Service - Stopping Pattern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As Label
    Friend WithEvents txtPtn1 As TextBox
    Friend WithEvents lblInstructions As Label
    Friend WithEvents txtPtn10 As TextBox
    Friend WithEvents txtPtn19 As TextBox
    Friend WithEvents txtPtn2 As TextBox
    Friend WithEvents txtPtn3 As TextBox
    Friend WithEvents txtPtn4 As TextBox
    Friend WithEvents txtPtn5 As TextBox
    Friend WithEvents txtPtn6 As TextBox
    Friend WithEvents txtPtn7 As TextBox
    Friend WithEvents txtPtn8 As TextBox
    Friend WithEvents txtPtn9 As TextBox
    Friend WithEvents txtPtn18 As TextBox
    Friend WithEvents txtPtn17 As TextBox
    Friend WithEvents txtPtn16 As TextBox
    Friend WithEvents txtPtn15 As TextBox
    Friend WithEvents txtPtn14 As TextBox
    Friend WithEvents txtPtn13 As TextBox
    Friend WithEvents txtPtn12 As TextBox
    Friend WithEvents txtPtn11 As TextBox
    Friend WithEvents txtPtn27 As TextBox
    Friend WithEvents txtPtn26 As TextBox
    Friend WithEvents txtPtn25 As TextBox
    Friend WithEvents txtPtn24 As TextBox
    Friend WithEvents txtPtn23 As TextBox
    Friend WithEvents txtPtn22 As TextBox
    Friend WithEvents txtPtn21 As TextBox
    Friend WithEvents txtPtn20 As TextBox
    Friend WithEvents btnSubmitSP As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents tmrTick As Timer
    Friend WithEvents txtServiceType As TextBox
    Friend WithEvents Label1 As Label
End Class
