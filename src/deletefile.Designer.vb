<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class deletefile
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ОбновитьСписокToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВСписокудалитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.УдалитьВыбранныеФайлыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОбновитьСписокToolStripMenuItem, Me.ВСписокудалитьToolStripMenuItem, Me.УдалитьВыбранныеФайлыToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ОбновитьСписокToolStripMenuItem
        '
        Me.ОбновитьСписокToolStripMenuItem.Name = "ОбновитьСписокToolStripMenuItem"
        Me.ОбновитьСписокToolStripMenuItem.Size = New System.Drawing.Size(115, 20)
        Me.ОбновитьСписокToolStripMenuItem.Text = "Обновить список"
        '
        'ВСписокудалитьToolStripMenuItem
        '
        Me.ВСписокудалитьToolStripMenuItem.Name = "ВСписокудалитьToolStripMenuItem"
        Me.ВСписокудалитьToolStripMenuItem.Size = New System.Drawing.Size(126, 20)
        Me.ВСписокудалитьToolStripMenuItem.Text = "В список 'удалить'"
        '
        'УдалитьВыбранныеФайлыToolStripMenuItem
        '
        Me.УдалитьВыбранныеФайлыToolStripMenuItem.Name = "УдалитьВыбранныеФайлыToolStripMenuItem"
        Me.УдалитьВыбранныеФайлыToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.УдалитьВыбранныеФайлыToolStripMenuItem.Text = "Удалить"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 422)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Список файлов карты"
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(3, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(494, 403)
        Me.ListBox1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(518, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(254, 422)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Удалить"
        '
        'deletefile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "deletefile"
        Me.Text = "Удаление файлов(Beta)"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ОбновитьСписокToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВСписокудалитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents УдалитьВыбранныеФайлыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
