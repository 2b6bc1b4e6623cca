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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Q1NB = New System.Windows.Forms.Button()
        Me.Q1B2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Q2B1 = New System.Windows.Forms.Button()
        Me.Q2B2 = New System.Windows.Forms.Button()
        Me.Q2B3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Q3B1 = New System.Windows.Forms.Button()
        Me.Q3B2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Q1NB
        '
        Me.Q1NB.Location = New System.Drawing.Point(136, 54)
        Me.Q1NB.Name = "Q1NB"
        Me.Q1NB.Size = New System.Drawing.Size(75, 23)
        Me.Q1NB.TabIndex = 0
        Me.Q1NB.Text = "NOW"
        Me.Q1NB.UseVisualStyleBackColor = True
        '
        'Q1B2
        '
        Me.Q1B2.Location = New System.Drawing.Point(270, 54)
        Me.Q1B2.Name = "Q1B2"
        Me.Q1B2.Size = New System.Drawing.Size(75, 23)
        Me.Q1B2.TabIndex = 1
        Me.Q1B2.Text = "LATTER"
        Me.Q1B2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-1, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(559, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Pretend you are a four year old.You are given the choice between one marshmellow" & _
            " now, or two twenty minuets later."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(188, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "What do you chose?"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-1, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(587, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Pretend someone has just stollen your idea at work.  That person has just gotten " & _
            "a raise for ""his"" work, which is really yours."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(188, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "What do you do?"
        '
        'Q2B1
        '
        Me.Q2B1.Location = New System.Drawing.Point(136, 146)
        Me.Q2B1.Name = "Q2B1"
        Me.Q2B1.Size = New System.Drawing.Size(75, 23)
        Me.Q2B1.TabIndex = 6
        Me.Q2B1.Text = "Wait"
        Me.Q2B1.UseVisualStyleBackColor = True
        '
        'Q2B2
        '
        Me.Q2B2.Location = New System.Drawing.Point(235, 146)
        Me.Q2B2.Name = "Q2B2"
        Me.Q2B2.Size = New System.Drawing.Size(92, 23)
        Me.Q2B2.TabIndex = 7
        Me.Q2B2.Text = "Yell/Get Mad"
        Me.Q2B2.UseVisualStyleBackColor = True
        '
        'Q2B3
        '
        Me.Q2B3.Location = New System.Drawing.Point(347, 145)
        Me.Q2B3.Name = "Q2B3"
        Me.Q2B3.Size = New System.Drawing.Size(75, 23)
        Me.Q2B3.TabIndex = 8
        Me.Q2B3.Text = "Slap Him!"
        Me.Q2B3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(188, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "You Have 100 Dollars.  Do you:"
        '
        'Q3B1
        '
        Me.Q3B1.Location = New System.Drawing.Point(136, 219)
        Me.Q3B1.Name = "Q3B1"
        Me.Q3B1.Size = New System.Drawing.Size(103, 23)
        Me.Q3B1.TabIndex = 10
        Me.Q3B1.Text = "Give it to charity!"
        Me.Q3B1.UseVisualStyleBackColor = True
        '
        'Q3B2
        '
        Me.Q3B2.Location = New System.Drawing.Point(294, 219)
        Me.Q3B2.Name = "Q3B2"
        Me.Q3B2.Size = New System.Drawing.Size(105, 23)
        Me.Q3B2.TabIndex = 11
        Me.Q3B2.Text = "Keep the Money!"
        Me.Q3B2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(425, 282)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Next"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 317)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Q3B2)
        Me.Controls.Add(Me.Q3B1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Q2B3)
        Me.Controls.Add(Me.Q2B2)
        Me.Controls.Add(Me.Q2B1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Q1B2)
        Me.Controls.Add(Me.Q1NB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "SAL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Q1NB As System.Windows.Forms.Button
    Friend WithEvents Q1B2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Q2B1 As System.Windows.Forms.Button
    Friend WithEvents Q2B2 As System.Windows.Forms.Button
    Friend WithEvents Q2B3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Q3B1 As System.Windows.Forms.Button
    Friend WithEvents Q3B2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
