<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fssArtikelgruppe
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.LabelBezeichnung = New System.Windows.Forms.Label()
        Me.PictureBoxGruppenbild = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxGruppenbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelBezeichnung
        '
        Me.LabelBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBezeichnung.Location = New System.Drawing.Point(0, 80)
        Me.LabelBezeichnung.Name = "LabelBezeichnung"
        Me.LabelBezeichnung.Size = New System.Drawing.Size(135, 55)
        Me.LabelBezeichnung.TabIndex = 1
        Me.LabelBezeichnung.Text = "Label1 Label1 Label1 Label1 Label1"
        Me.LabelBezeichnung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxGruppenbild
        '
        Me.PictureBoxGruppenbild.Location = New System.Drawing.Point(30, 3)
        Me.PictureBoxGruppenbild.Name = "PictureBoxGruppenbild"
        Me.PictureBoxGruppenbild.Size = New System.Drawing.Size(75, 75)
        Me.PictureBoxGruppenbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxGruppenbild.TabIndex = 0
        Me.PictureBoxGruppenbild.TabStop = False
        '
        'fssArtikelgruppe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelBezeichnung)
        Me.Controls.Add(Me.PictureBoxGruppenbild)
        Me.Name = "fssArtikelgruppe"
        Me.Size = New System.Drawing.Size(135, 135)
        CType(Me.PictureBoxGruppenbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxGruppenbild As System.Windows.Forms.PictureBox
    Friend WithEvents LabelBezeichnung As System.Windows.Forms.Label

End Class
