<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiskMenu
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
        Me.PanelQA = New System.Windows.Forms.Panel()
        Me.PanelQQA = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'PanelQA
        '
        Me.PanelQA.Location = New System.Drawing.Point(12, 12)
        Me.PanelQA.Size = New System.Drawing.Size(400, 200)
        Me.PanelQA.TabIndex = 0
        Me.PanelQA.Name = "PanelQA"
        '
        'PanelQQA
        '
        Me.PanelQQA.Location = New System.Drawing.Point(12, 224)
        Me.PanelQQA.Size = New System.Drawing.Size(400, 200)
        Me.PanelQQA.TabIndex = 1
        Me.PanelQQA.Name = "PanelQQA"
        '
        'RiskMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 560)
        Me.Controls.Add(Me.PanelQQA)
        Me.Controls.Add(Me.PanelQA)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "RiskMenu"
        Me.Text = "Риски"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelQA As Panel
    Friend WithEvents PanelQQA As Panel
End Class
