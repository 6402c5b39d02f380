<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Istoria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Istoria))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Items.AddRange(New Object() {"Семейство 1.0", "Версия 1.0", " Первая версия программы.", "Версия 1.1(нерелизованная версия)", " Добавлены ""ползунки"" к текстовым полям.", " Улучшена полная очистка карты", "Версия 1.5", " Вместо 2-ух текстовых полей на замену им пришло checkedlistbox", " Полностью изменён дизайн программы.", " Вместо openfiledialog и savefiledialog на замену им пришло folderbrowserd" & _
                                  "ialog", "Тестовая версия 1.5.1 для EFLC ", " это тест-версия map cleaner for gta 4 для эпизодов. добавлена вкладочная сис" & _
                                  "тема", " p.s. провальная версия  ", "Версия 1.7", " Eng-язык программы", " Возможность Редактирования\Добавления строк ", " Добавлено в разделе ""о программе"" раздел история программы", " Добавлена вкладочная система ", "Версия 1.8", " Улучшен просмоторщик gta.dat файла и images.txt", " Beta-версия функции удаление файлов ", " Возможность очистки train paths и water.dat", "", "Следующая версия программы 2.0 и новое семейство 2.0 (Новое название неизвестно)" & _
                                  " ", " Код будет заново переписан с нуля (код будет строится по новой схеме)", " Будет объеденённый map cleaner для eflc и для gta 4", " ну а остальные идеи и предложения пишите на форуме gtamaps.net или на gtamodd" & _
                                  "ing.ru"})
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(629, 555)
        Me.ListBox1.TabIndex = 0
        '
        'Istoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 555)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Istoria"
        Me.ShowIcon = False
        Me.Text = "История программы"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
