<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setColInRowConf
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOkSetting = New System.Windows.Forms.Button()
        Me.lbIsColumnParametrsKZ = New System.Windows.Forms.Label()
        Me.numColInRowKZ = New System.Windows.Forms.NumericUpDown()
        Me.numColInRowKCZ = New System.Windows.Forms.NumericUpDown()
        Me.lbIsColumnParametrsCKZ = New System.Windows.Forms.Label()
        Me.numColInRow_ = New System.Windows.Forms.NumericUpDown()
        Me.lbIsColumnParametrs_ = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        CType(Me.numColInRowKZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColInRowKCZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColInRow_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOkSetting
        '
        Me.btnOkSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOkSetting.Location = New System.Drawing.Point(226, 159)
        Me.btnOkSetting.Name = "btnOkSetting"
        Me.btnOkSetting.Size = New System.Drawing.Size(75, 36)
        Me.btnOkSetting.TabIndex = 206
        Me.btnOkSetting.Text = "Применить"
        Me.btnOkSetting.UseVisualStyleBackColor = True
        '
        'lbIsColumnParametrsKZ
        '
        Me.lbIsColumnParametrsKZ.AutoSize = True
        Me.lbIsColumnParametrsKZ.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbIsColumnParametrsKZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbIsColumnParametrsKZ.Location = New System.Drawing.Point(12, 77)
        Me.lbIsColumnParametrsKZ.Name = "lbIsColumnParametrsKZ"
        Me.lbIsColumnParametrsKZ.Size = New System.Drawing.Size(229, 13)
        Me.lbIsColumnParametrsKZ.TabIndex = 204
        Me.lbIsColumnParametrsKZ.Text = "Число столбцов в строке (ключи по зонам):"
        '
        'numColInRowKZ
        '
        Me.numColInRowKZ.Location = New System.Drawing.Point(259, 75)
        Me.numColInRowKZ.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numColInRowKZ.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numColInRowKZ.Name = "numColInRowKZ"
        Me.numColInRowKZ.Size = New System.Drawing.Size(42, 20)
        Me.numColInRowKZ.TabIndex = 207
        Me.numColInRowKZ.Value = New Decimal(New Integer() {19, 0, 0, 0})
        '
        'numColInRowKCZ
        '
        Me.numColInRowKCZ.Location = New System.Drawing.Point(259, 118)
        Me.numColInRowKCZ.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numColInRowKCZ.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numColInRowKCZ.Name = "numColInRowKCZ"
        Me.numColInRowKCZ.Size = New System.Drawing.Size(42, 20)
        Me.numColInRowKCZ.TabIndex = 209
        Me.numColInRowKCZ.Value = New Decimal(New Integer() {19, 0, 0, 0})
        '
        'lbIsColumnParametrsCKZ
        '
        Me.lbIsColumnParametrsCKZ.AutoSize = True
        Me.lbIsColumnParametrsCKZ.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbIsColumnParametrsCKZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbIsColumnParametrsCKZ.Location = New System.Drawing.Point(12, 120)
        Me.lbIsColumnParametrsCKZ.Name = "lbIsColumnParametrsCKZ"
        Me.lbIsColumnParametrsCKZ.Size = New System.Drawing.Size(234, 13)
        Me.lbIsColumnParametrsCKZ.TabIndex = 208
        Me.lbIsColumnParametrsCKZ.Text = "Число столбцов в строке (брелки по зонам):"
        '
        'numColInRow_
        '
        Me.numColInRow_.Location = New System.Drawing.Point(259, 27)
        Me.numColInRow_.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numColInRow_.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numColInRow_.Name = "numColInRow_"
        Me.numColInRow_.Size = New System.Drawing.Size(42, 20)
        Me.numColInRow_.TabIndex = 211
        Me.numColInRow_.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'lbIsColumnParametrs_
        '
        Me.lbIsColumnParametrs_.AutoSize = True
        Me.lbIsColumnParametrs_.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lbIsColumnParametrs_.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbIsColumnParametrs_.Location = New System.Drawing.Point(12, 29)
        Me.lbIsColumnParametrs_.Name = "lbIsColumnParametrs_"
        Me.lbIsColumnParametrs_.Size = New System.Drawing.Size(231, 13)
        Me.lbIsColumnParametrs_.TabIndex = 210
        Me.lbIsColumnParametrs_.Text = "Число столбцов в строке (основной вывод):"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReset.Location = New System.Drawing.Point(15, 159)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 36)
        Me.btnReset.TabIndex = 212
        Me.btnReset.Text = "Сбросить настройку"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'setColInRowConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 217)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.numColInRow_)
        Me.Controls.Add(Me.lbIsColumnParametrs_)
        Me.Controls.Add(Me.numColInRowKCZ)
        Me.Controls.Add(Me.lbIsColumnParametrsCKZ)
        Me.Controls.Add(Me.numColInRowKZ)
        Me.Controls.Add(Me.btnOkSetting)
        Me.Controls.Add(Me.lbIsColumnParametrsKZ)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setColInRowConf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройка"
        CType(Me.numColInRowKZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColInRowKCZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColInRow_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOkSetting As System.Windows.Forms.Button
    Friend WithEvents lbIsColumnParametrsKZ As System.Windows.Forms.Label
    Friend WithEvents numColInRowKZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents numColInRowKCZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbIsColumnParametrsCKZ As System.Windows.Forms.Label
    Friend WithEvents numColInRow_ As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbIsColumnParametrs_ As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
End Class
