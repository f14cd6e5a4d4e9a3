<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoppingPattern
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStoppingPattern))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblPtn1 = New System.Windows.Forms.Label()
        Me.lblPtn2 = New System.Windows.Forms.Label()
        Me.lblPtn3 = New System.Windows.Forms.Label()
        Me.lblPtn4 = New System.Windows.Forms.Label()
        Me.lblPtn5 = New System.Windows.Forms.Label()
        Me.lblPtn6 = New System.Windows.Forms.Label()
        Me.lblPtn7 = New System.Windows.Forms.Label()
        Me.lblPtn8 = New System.Windows.Forms.Label()
        Me.lblPtn9 = New System.Windows.Forms.Label()
        Me.lblPtn18 = New System.Windows.Forms.Label()
        Me.lblPtn17 = New System.Windows.Forms.Label()
        Me.lblPtn16 = New System.Windows.Forms.Label()
        Me.lblPtn15 = New System.Windows.Forms.Label()
        Me.lblPtn14 = New System.Windows.Forms.Label()
        Me.lblPtn13 = New System.Windows.Forms.Label()
        Me.lblPtn12 = New System.Windows.Forms.Label()
        Me.lblPtn11 = New System.Windows.Forms.Label()
        Me.lblPtn10 = New System.Windows.Forms.Label()
        Me.lblPtn27 = New System.Windows.Forms.Label()
        Me.lblPtn26 = New System.Windows.Forms.Label()
        Me.lblPtn25 = New System.Windows.Forms.Label()
        Me.lblPtn24 = New System.Windows.Forms.Label()
        Me.lblPtn23 = New System.Windows.Forms.Label()
        Me.lblPtn22 = New System.Windows.Forms.Label()
        Me.lblPtn21 = New System.Windows.Forms.Label()
        Me.lblPtn20 = New System.Windows.Forms.Label()
        Me.lblPtn19 = New System.Windows.Forms.Label()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.lblServiceType = New System.Windows.Forms.Label()
        Me.lblCustomSP = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Google Sans", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(-3, -1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(317, 47)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Stopping Pattern"
        '
        'lblPtn1
        '
        Me.lblPtn1.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn1.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn1.Location = New System.Drawing.Point(13, 100)
        Me.lblPtn1.Name = "lblPtn1"
        Me.lblPtn1.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn1.TabIndex = 1
        '
        'lblPtn2
        '
        Me.lblPtn2.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn2.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn2.Location = New System.Drawing.Point(13, 133)
        Me.lblPtn2.Name = "lblPtn2"
        Me.lblPtn2.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn2.TabIndex = 2
        '
        'lblPtn3
        '
        Me.lblPtn3.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn3.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn3.Location = New System.Drawing.Point(13, 167)
        Me.lblPtn3.Name = "lblPtn3"
        Me.lblPtn3.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn3.TabIndex = 3
        '
        'lblPtn4
        '
        Me.lblPtn4.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn4.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn4.Location = New System.Drawing.Point(13, 199)
        Me.lblPtn4.Name = "lblPtn4"
        Me.lblPtn4.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn4.TabIndex = 4
        '
        'lblPtn5
        '
        Me.lblPtn5.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn5.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn5.Location = New System.Drawing.Point(13, 231)
        Me.lblPtn5.Name = "lblPtn5"
        Me.lblPtn5.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn5.TabIndex = 5
        '
        'lblPtn6
        '
        Me.lblPtn6.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn6.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn6.Location = New System.Drawing.Point(13, 263)
        Me.lblPtn6.Name = "lblPtn6"
        Me.lblPtn6.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn6.TabIndex = 6
        '
        'lblPtn7
        '
        Me.lblPtn7.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn7.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn7.Location = New System.Drawing.Point(13, 294)
        Me.lblPtn7.Name = "lblPtn7"
        Me.lblPtn7.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn7.TabIndex = 7
        '
        'lblPtn8
        '
        Me.lblPtn8.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn8.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn8.Location = New System.Drawing.Point(13, 326)
        Me.lblPtn8.Name = "lblPtn8"
        Me.lblPtn8.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn8.TabIndex = 8
        '
        'lblPtn9
        '
        Me.lblPtn9.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn9.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn9.Location = New System.Drawing.Point(13, 357)
        Me.lblPtn9.Name = "lblPtn9"
        Me.lblPtn9.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn9.TabIndex = 9
        '
        'lblPtn18
        '
        Me.lblPtn18.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn18.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn18.Location = New System.Drawing.Point(269, 357)
        Me.lblPtn18.Name = "lblPtn18"
        Me.lblPtn18.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn18.TabIndex = 18
        '
        'lblPtn17
        '
        Me.lblPtn17.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn17.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn17.Location = New System.Drawing.Point(269, 326)
        Me.lblPtn17.Name = "lblPtn17"
        Me.lblPtn17.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn17.TabIndex = 17
        '
        'lblPtn16
        '
        Me.lblPtn16.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn16.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn16.Location = New System.Drawing.Point(269, 294)
        Me.lblPtn16.Name = "lblPtn16"
        Me.lblPtn16.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn16.TabIndex = 16
        '
        'lblPtn15
        '
        Me.lblPtn15.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn15.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn15.Location = New System.Drawing.Point(269, 263)
        Me.lblPtn15.Name = "lblPtn15"
        Me.lblPtn15.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn15.TabIndex = 15
        '
        'lblPtn14
        '
        Me.lblPtn14.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn14.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn14.Location = New System.Drawing.Point(269, 231)
        Me.lblPtn14.Name = "lblPtn14"
        Me.lblPtn14.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn14.TabIndex = 14
        '
        'lblPtn13
        '
        Me.lblPtn13.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn13.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn13.Location = New System.Drawing.Point(269, 199)
        Me.lblPtn13.Name = "lblPtn13"
        Me.lblPtn13.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn13.TabIndex = 13
        '
        'lblPtn12
        '
        Me.lblPtn12.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn12.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn12.Location = New System.Drawing.Point(269, 167)
        Me.lblPtn12.Name = "lblPtn12"
        Me.lblPtn12.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn12.TabIndex = 12
        '
        'lblPtn11
        '
        Me.lblPtn11.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn11.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn11.Location = New System.Drawing.Point(269, 133)
        Me.lblPtn11.Name = "lblPtn11"
        Me.lblPtn11.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn11.TabIndex = 11
        '
        'lblPtn10
        '
        Me.lblPtn10.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn10.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn10.Location = New System.Drawing.Point(269, 100)
        Me.lblPtn10.Name = "lblPtn10"
        Me.lblPtn10.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn10.TabIndex = 10
        '
        'lblPtn27
        '
        Me.lblPtn27.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn27.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn27.Location = New System.Drawing.Point(525, 357)
        Me.lblPtn27.Name = "lblPtn27"
        Me.lblPtn27.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn27.TabIndex = 27
        '
        'lblPtn26
        '
        Me.lblPtn26.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn26.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn26.Location = New System.Drawing.Point(525, 326)
        Me.lblPtn26.Name = "lblPtn26"
        Me.lblPtn26.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn26.TabIndex = 26
        '
        'lblPtn25
        '
        Me.lblPtn25.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn25.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn25.Location = New System.Drawing.Point(525, 294)
        Me.lblPtn25.Name = "lblPtn25"
        Me.lblPtn25.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn25.TabIndex = 25
        '
        'lblPtn24
        '
        Me.lblPtn24.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn24.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn24.Location = New System.Drawing.Point(525, 263)
        Me.lblPtn24.Name = "lblPtn24"
        Me.lblPtn24.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn24.TabIndex = 24
        '
        'lblPtn23
        '
        Me.lblPtn23.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn23.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn23.Location = New System.Drawing.Point(525, 231)
        Me.lblPtn23.Name = "lblPtn23"
        Me.lblPtn23.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn23.TabIndex = 23
        '
        'lblPtn22
        '
        Me.lblPtn22.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn22.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn22.Location = New System.Drawing.Point(525, 199)
        Me.lblPtn22.Name = "lblPtn22"
        Me.lblPtn22.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn22.TabIndex = 22
        '
        'lblPtn21
        '
        Me.lblPtn21.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn21.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn21.Location = New System.Drawing.Point(525, 167)
        Me.lblPtn21.Name = "lblPtn21"
        Me.lblPtn21.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn21.TabIndex = 21
        '
        'lblPtn20
        '
        Me.lblPtn20.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn20.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn20.Location = New System.Drawing.Point(525, 133)
        Me.lblPtn20.Name = "lblPtn20"
        Me.lblPtn20.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn20.TabIndex = 20
        '
        'lblPtn19
        '
        Me.lblPtn19.BackColor = System.Drawing.Color.LightGray
        Me.lblPtn19.Font = New System.Drawing.Font("Bahnschrift SemiLight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPtn19.Location = New System.Drawing.Point(525, 100)
        Me.lblPtn19.Name = "lblPtn19"
        Me.lblPtn19.Size = New System.Drawing.Size(250, 23)
        Me.lblPtn19.TabIndex = 19
        '
        'tmrTick
        '
        Me.tmrTick.Enabled = True
        Me.tmrTick.Interval = 1000
        '
        'lblDestination
        '
        Me.lblDestination.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblDestination.Font = New System.Drawing.Font("Google Sans Medium", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestination.Location = New System.Drawing.Point(12, 58)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(231, 30)
        Me.lblDestination.TabIndex = 28
        Me.lblDestination.Text = "..."
        Me.lblDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServiceType
        '
        Me.lblServiceType.BackColor = System.Drawing.Color.PaleGreen
        Me.lblServiceType.Font = New System.Drawing.Font("Google Sans Medium", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceType.Location = New System.Drawing.Point(249, 58)
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Size = New System.Drawing.Size(526, 30)
        Me.lblServiceType.TabIndex = 29
        Me.lblServiceType.Text = "..."
        Me.lblServiceType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomSP
        '
        Me.lblCustomSP.Font = New System.Drawing.Font("Google Sans", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomSP.ForeColor = System.Drawing.Color.Red
        Me.lblCustomSP.Location = New System.Drawing.Point(181, 177)
        Me.lblCustomSP.Name = "lblCustomSP"
        Me.lblCustomSP.Size = New System.Drawing.Size(450, 99)
        Me.lblCustomSP.TabIndex = 30
        Me.lblCustomSP.Text = "Custom Stopping Pattern cannot be displayed here. View the stopping pattern via " &
    "the Custom Service panel."
        Me.lblCustomSP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCustomSP.Visible = False
        '
        'frmStoppingPattern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(786, 391)
        Me.Controls.Add(Me.lblCustomSP)
        Me.Controls.Add(Me.lblServiceType)
        Me.Controls.Add(Me.lblDestination)
        Me.Controls.Add(Me.lblPtn27)
        Me.Controls.Add(Me.lblPtn26)
        Me.Controls.Add(Me.lblPtn25)
        Me.Controls.Add(Me.lblPtn24)
        Me.Controls.Add(Me.lblPtn23)
        Me.Controls.Add(Me.lblPtn22)
        Me.Controls.Add(Me.lblPtn21)
        Me.Controls.Add(Me.lblPtn20)
        Me.Controls.Add(Me.lblPtn19)
        Me.Controls.Add(Me.lblPtn18)
        Me.Controls.Add(Me.lblPtn17)
        Me.Controls.Add(Me.lblPtn16)
        Me.Controls.Add(Me.lblPtn15)
        Me.Controls.Add(Me.lblPtn14)
        Me.Controls.Add(Me.lblPtn13)
        Me.Controls.Add(Me.lblPtn12)
        Me.Controls.Add(Me.lblPtn11)
        Me.Controls.Add(Me.lblPtn10)
        Me.Controls.Add(Me.lblPtn9)
        Me.Controls.Add(Me.lblPtn8)
        Me.Controls.Add(Me.lblPtn7)
        Me.Controls.Add(Me.lblPtn6)
        Me.Controls.Add(Me.lblPtn5)
        Me.Controls.Add(Me.lblPtn4)
        Me.Controls.Add(Me.lblPtn3)
        Me.Controls.Add(Me.lblPtn2)
        Me.Controls.Add(Me.lblPtn1)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmStoppingPattern"
        Me.Text = "MetroSpec: Control Panel - Stopping Pattern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As Label
    Friend WithEvents lblPtn1 As Label
    Friend WithEvents lblPtn2 As Label
    Friend WithEvents lblPtn3 As Label
    Friend WithEvents lblPtn4 As Label
    Friend WithEvents lblPtn5 As Label
    Friend WithEvents lblPtn6 As Label
    Friend WithEvents lblPtn7 As Label
    Friend WithEvents lblPtn8 As Label
    Friend WithEvents lblPtn9 As Label
    Friend WithEvents lblPtn18 As Label
    Friend WithEvents lblPtn17 As Label
    Friend WithEvents lblPtn16 As Label
    Friend WithEvents lblPtn15 As Label
    Friend WithEvents lblPtn14 As Label
    Friend WithEvents lblPtn13 As Label
    Friend WithEvents lblPtn12 As Label
    Friend WithEvents lblPtn11 As Label
    Friend WithEvents lblPtn10 As Label
    Friend WithEvents lblPtn27 As Label
    Friend WithEvents lblPtn26 As Label
    Friend WithEvents lblPtn25 As Label
    Friend WithEvents lblPtn24 As Label
    Friend WithEvents lblPtn23 As Label
    Friend WithEvents lblPtn22 As Label
    Friend WithEvents lblPtn21 As Label
    Friend WithEvents lblPtn20 As Label
    Friend WithEvents lblPtn19 As Label
    Friend WithEvents tmrTick As Timer
    Friend WithEvents lblDestination As Label
    Friend WithEvents lblServiceType As Label
    Friend WithEvents lblCustomSP As Label
End Class
