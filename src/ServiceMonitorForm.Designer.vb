<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServiceMonitorForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServiceMonitorForm))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bReiniciar1 = New System.Windows.Forms.Button()
        Me.lblEncontrado1 = New System.Windows.Forms.Label()
        Me.bDetener1 = New System.Windows.Forms.Button()
        Me.bIniciar1 = New System.Windows.Forms.Button()
        Me.ImgStatus1 = New System.Windows.Forms.PictureBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblSQL = New System.Windows.Forms.Label()
        Me.bSalir = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bReiniciar2 = New System.Windows.Forms.Button()
        Me.lblEncontrado2 = New System.Windows.Forms.Label()
        Me.bDetener2 = New System.Windows.Forms.Button()
        Me.bIniciar2 = New System.Windows.Forms.Button()
        Me.ImgStatus2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bReiniciar3 = New System.Windows.Forms.Button()
        Me.lblEncontrado3 = New System.Windows.Forms.Label()
        Me.bDetener3 = New System.Windows.Forms.Button()
        Me.bIniciar3 = New System.Windows.Forms.Button()
        Me.imgStatus3 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAgente = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ImgStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ImgStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.imgStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Green")
        Me.ImageList1.Images.SetKeyName(1, "Red")
        Me.ImageList1.Images.SetKeyName(2, "Yellow")
        Me.ImageList1.Images.SetKeyName(3, "RenrovanIcon")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bReiniciar1)
        Me.GroupBox1.Controls.Add(Me.lblEncontrado1)
        Me.GroupBox1.Controls.Add(Me.bDetener1)
        Me.GroupBox1.Controls.Add(Me.bIniciar1)
        Me.GroupBox1.Controls.Add(Me.ImgStatus1)
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.lblSQL)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'bReiniciar1
        '
        Me.bReiniciar1.Location = New System.Drawing.Point(179, 86)
        Me.bReiniciar1.Name = "bReiniciar1"
        Me.bReiniciar1.Size = New System.Drawing.Size(75, 23)
        Me.bReiniciar1.TabIndex = 6
        Me.bReiniciar1.Text = "Reiniciar"
        Me.bReiniciar1.UseVisualStyleBackColor = True
        '
        'lblEncontrado1
        '
        Me.lblEncontrado1.AutoSize = True
        Me.lblEncontrado1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncontrado1.ForeColor = System.Drawing.Color.Red
        Me.lblEncontrado1.Location = New System.Drawing.Point(6, 60)
        Me.lblEncontrado1.Name = "lblEncontrado1"
        Me.lblEncontrado1.Size = New System.Drawing.Size(111, 16)
        Me.lblEncontrado1.TabIndex = 5
        Me.lblEncontrado1.Text = "No Encontrado"
        Me.lblEncontrado1.Visible = False
        '
        'bDetener1
        '
        Me.bDetener1.Location = New System.Drawing.Point(179, 57)
        Me.bDetener1.Name = "bDetener1"
        Me.bDetener1.Size = New System.Drawing.Size(75, 23)
        Me.bDetener1.TabIndex = 4
        Me.bDetener1.Text = "Detener"
        Me.bDetener1.UseVisualStyleBackColor = True
        '
        'bIniciar1
        '
        Me.bIniciar1.Location = New System.Drawing.Point(179, 28)
        Me.bIniciar1.Name = "bIniciar1"
        Me.bIniciar1.Size = New System.Drawing.Size(75, 23)
        Me.bIniciar1.TabIndex = 3
        Me.bIniciar1.Text = "Iniciar"
        Me.bIniciar1.UseVisualStyleBackColor = True
        '
        'ImgStatus1
        '
        Me.ImgStatus1.Location = New System.Drawing.Point(125, 38)
        Me.ImgStatus1.Name = "ImgStatus1"
        Me.ImgStatus1.Size = New System.Drawing.Size(30, 35)
        Me.ImgStatus1.TabIndex = 2
        Me.ImgStatus1.TabStop = False
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(76, 38)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(48, 15)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = "Estado:"
        '
        'lblSQL
        '
        Me.lblSQL.AutoSize = True
        Me.lblSQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQL.Location = New System.Drawing.Point(6, 16)
        Me.lblSQL.Name = "lblSQL"
        Me.lblSQL.Size = New System.Drawing.Size(86, 16)
        Me.lblSQL.TabIndex = 0
        Me.lblSQL.Text = "Servicio SQL"
        '
        'bSalir
        '
        Me.bSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bSalir.Location = New System.Drawing.Point(211, 400)
        Me.bSalir.Name = "bSalir"
        Me.bSalir.Size = New System.Drawing.Size(75, 23)
        Me.bSalir.TabIndex = 1
        Me.bSalir.Text = "Salir"
        Me.bSalir.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bReiniciar2)
        Me.GroupBox2.Controls.Add(Me.lblEncontrado2)
        Me.GroupBox2.Controls.Add(Me.bDetener2)
        Me.GroupBox2.Controls.Add(Me.bIniciar2)
        Me.GroupBox2.Controls.Add(Me.ImgStatus2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(274, 120)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'bReiniciar2
        '
        Me.bReiniciar2.Location = New System.Drawing.Point(179, 86)
        Me.bReiniciar2.Name = "bReiniciar2"
        Me.bReiniciar2.Size = New System.Drawing.Size(75, 23)
        Me.bReiniciar2.TabIndex = 7
        Me.bReiniciar2.Text = "Reiniciar"
        Me.bReiniciar2.UseVisualStyleBackColor = True
        '
        'lblEncontrado2
        '
        Me.lblEncontrado2.AutoSize = True
        Me.lblEncontrado2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncontrado2.ForeColor = System.Drawing.Color.Red
        Me.lblEncontrado2.Location = New System.Drawing.Point(6, 60)
        Me.lblEncontrado2.Name = "lblEncontrado2"
        Me.lblEncontrado2.Size = New System.Drawing.Size(111, 16)
        Me.lblEncontrado2.TabIndex = 6
        Me.lblEncontrado2.Text = "No Encontrado"
        Me.lblEncontrado2.Visible = False
        '
        'bDetener2
        '
        Me.bDetener2.Location = New System.Drawing.Point(179, 57)
        Me.bDetener2.Name = "bDetener2"
        Me.bDetener2.Size = New System.Drawing.Size(75, 23)
        Me.bDetener2.TabIndex = 4
        Me.bDetener2.Text = "Detener"
        Me.bDetener2.UseVisualStyleBackColor = True
        '
        'bIniciar2
        '
        Me.bIniciar2.Location = New System.Drawing.Point(179, 28)
        Me.bIniciar2.Name = "bIniciar2"
        Me.bIniciar2.Size = New System.Drawing.Size(75, 23)
        Me.bIniciar2.TabIndex = 3
        Me.bIniciar2.Text = "Iniciar"
        Me.bIniciar2.UseVisualStyleBackColor = True
        '
        'ImgStatus2
        '
        Me.ImgStatus2.Location = New System.Drawing.Point(125, 38)
        Me.ImgStatus2.Name = "ImgStatus2"
        Me.ImgStatus2.Size = New System.Drawing.Size(30, 35)
        Me.ImgStatus2.TabIndex = 2
        Me.ImgStatus2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(76, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Estado:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Servicio Mediator"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bReiniciar3)
        Me.GroupBox3.Controls.Add(Me.lblEncontrado3)
        Me.GroupBox3.Controls.Add(Me.bDetener3)
        Me.GroupBox3.Controls.Add(Me.bIniciar3)
        Me.GroupBox3.Controls.Add(Me.imgStatus3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblAgente)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(274, 120)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'bReiniciar3
        '
        Me.bReiniciar3.Location = New System.Drawing.Point(179, 86)
        Me.bReiniciar3.Name = "bReiniciar3"
        Me.bReiniciar3.Size = New System.Drawing.Size(75, 23)
        Me.bReiniciar3.TabIndex = 7
        Me.bReiniciar3.Text = "Reiniciar"
        Me.bReiniciar3.UseVisualStyleBackColor = True
        '
        'lblEncontrado3
        '
        Me.lblEncontrado3.AutoSize = True
        Me.lblEncontrado3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncontrado3.ForeColor = System.Drawing.Color.Red
        Me.lblEncontrado3.Location = New System.Drawing.Point(6, 60)
        Me.lblEncontrado3.Name = "lblEncontrado3"
        Me.lblEncontrado3.Size = New System.Drawing.Size(111, 16)
        Me.lblEncontrado3.TabIndex = 6
        Me.lblEncontrado3.Text = "No Encontrado"
        Me.lblEncontrado3.Visible = False
        '
        'bDetener3
        '
        Me.bDetener3.Location = New System.Drawing.Point(179, 57)
        Me.bDetener3.Name = "bDetener3"
        Me.bDetener3.Size = New System.Drawing.Size(75, 23)
        Me.bDetener3.TabIndex = 4
        Me.bDetener3.Text = "Detener"
        Me.bDetener3.UseVisualStyleBackColor = True
        '
        'bIniciar3
        '
        Me.bIniciar3.Location = New System.Drawing.Point(179, 28)
        Me.bIniciar3.Name = "bIniciar3"
        Me.bIniciar3.Size = New System.Drawing.Size(75, 23)
        Me.bIniciar3.TabIndex = 3
        Me.bIniciar3.Text = "Iniciar"
        Me.bIniciar3.UseVisualStyleBackColor = True
        '
        'imgStatus3
        '
        Me.imgStatus3.Location = New System.Drawing.Point(125, 38)
        Me.imgStatus3.Name = "imgStatus3"
        Me.imgStatus3.Size = New System.Drawing.Size(30, 35)
        Me.imgStatus3.TabIndex = 2
        Me.imgStatus3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(76, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Estado:"
        '
        'lblAgente
        '
        Me.lblAgente.AutoSize = True
        Me.lblAgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgente.Location = New System.Drawing.Point(6, 16)
        Me.lblAgente.Name = "lblAgente"
        Me.lblAgente.Size = New System.Drawing.Size(103, 16)
        Me.lblAgente.TabIndex = 0
        Me.lblAgente.Text = "Servicio Agente"
        '
        'ServiceMonitorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bSalir
        Me.ClientSize = New System.Drawing.Size(298, 435)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.bSalir)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ServiceMonitorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENROVAN.Servicios"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ImgStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ImgStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.imgStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ImgStatus1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    Friend WithEvents bDetener1 As System.Windows.Forms.Button
    Friend WithEvents bIniciar1 As System.Windows.Forms.Button
    Friend WithEvents bSalir As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bDetener2 As System.Windows.Forms.Button
    Friend WithEvents bIniciar2 As System.Windows.Forms.Button
    Friend WithEvents ImgStatus2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblEncontrado1 As System.Windows.Forms.Label
    Friend WithEvents lblEncontrado2 As System.Windows.Forms.Label
    Friend WithEvents bReiniciar1 As System.Windows.Forms.Button
    Friend WithEvents bReiniciar2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bReiniciar3 As System.Windows.Forms.Button
    Friend WithEvents lblEncontrado3 As System.Windows.Forms.Label
    Friend WithEvents bDetener3 As System.Windows.Forms.Button
    Friend WithEvents bIniciar3 As System.Windows.Forms.Button
    Friend WithEvents imgStatus3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAgente As System.Windows.Forms.Label

End Class
