Partial Class SignLingo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pSL As System.Windows.Forms.PictureBox
    Friend WithEvents tSL As System.Windows.Forms.TextBox
    Friend WithEvents pChar As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SignLingo))
        Me.pSL = New System.Windows.Forms.PictureBox
        Me.tSL = New System.Windows.Forms.TextBox
        Me.pChar = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pSL
        '
        Me.pSL.Location = New System.Drawing.Point(144, 8)
        Me.pSL.Name = "pSL"
        Me.pSL.Size = New System.Drawing.Size(48, 48)
        Me.pSL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pSL.TabIndex = 0
        Me.pSL.TabStop = False
        '
        'tSL
        '
        Me.tSL.Location = New System.Drawing.Point(144, 72)
        Me.tSL.MaxLength = 1
        Me.tSL.Name = "tSL"
        Me.tSL.Size = New System.Drawing.Size(48, 20)
        Me.tSL.TabIndex = 0
        Me.tSL.Text = ""
        Me.tSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pChar
        '
        Me.pChar.Image = CType(resources.GetObject("pChar.Image"), System.Drawing.Image)
        Me.pChar.Location = New System.Drawing.Point(8, 8)
        Me.pChar.Name = "pChar"
        Me.pChar.Size = New System.Drawing.Size(125, 98)
        Me.pChar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pChar.TabIndex = 2
        Me.pChar.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "http://maker.example"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Coded by Example Author"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SignLingo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(202, 151)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pChar)
        Me.Controls.Add(Me.tSL)
        Me.Controls.Add(Me.pSL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SignLingo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SignLingo"
        Me.ResumeLayout(False)

    End Sub

End Class
