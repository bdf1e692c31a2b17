<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMIMO11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pentoMIMO11))
        Me.pentoMIMO_symbol = New System.Windows.Forms.PictureBox()
        Me.inLibrary = New System.Windows.Forms.PictureBox()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pentoMIMO_symbol
        '
        Me.pentoMIMO_symbol.Location = New System.Drawing.Point(11, 8)
        Me.pentoMIMO_symbol.Name = "pentoMIMO_symbol"
        Me.pentoMIMO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMIMO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMIMO_symbol.TabIndex = 23
        Me.pentoMIMO_symbol.TabStop = False
        '
        'inLibrary
        '
        Me.inLibrary.Image = My.Resources.pentoMIMO_library
        Me.inLibrary.Location = New System.Drawing.Point(152, 22)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(360, 50)
        Me.inLibrary.TabIndex = 20
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = My.Resources.PentoMIMO11_backimage
        Me.Canvas.Location = New System.Drawing.Point(12, 91)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 300)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 18
        Me.Canvas.TabStop = False
        '
        'pentoMIMO11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 403)
        Me.Controls.Add(Me.pentoMIMO_symbol)
        Me.Controls.Add(Me.inLibrary)
        Me.Controls.Add(Me.Canvas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pentoMIMO11"
        Me.Text = "pentoMIMO11"
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pentoMIMO_symbol As System.Windows.Forms.PictureBox
    Friend WithEvents inLibrary As System.Windows.Forms.PictureBox
    Friend WithEvents Canvas As System.Windows.Forms.PictureBox
End Class
