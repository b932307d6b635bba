<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tool_1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tool_1))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.RectangleShapeH1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeH5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShapeT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.RectangleShapeH1, Me.RectangleShape9, Me.RectangleShape10, Me.RectangleShapeH2, Me.RectangleShapeH4, Me.RectangleShape12, Me.RectangleShape11, Me.RectangleShapeH3, Me.RectangleShapeH7, Me.RectangleShape15, Me.RectangleShape16, Me.RectangleShapeH8, Me.RectangleShapeH6, Me.RectangleShape14, Me.RectangleShape13, Me.RectangleShapeH5, Me.RectangleShapeT5, Me.RectangleShape5, Me.RectangleShape6, Me.RectangleShapeT6, Me.RectangleShapeT8, Me.RectangleShape8, Me.RectangleShape7, Me.RectangleShapeT7, Me.RectangleShapeT3, Me.RectangleShape3, Me.RectangleShape4, Me.RectangleShapeT4, Me.RectangleShapeT2, Me.RectangleShape2, Me.RectangleShape1, Me.RectangleShapeT1})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'RectangleShapeH1
        '
        resources.ApplyResources(Me.RectangleShapeH1, "RectangleShapeH1")
        Me.RectangleShapeH1.Name = "RectangleShapeH1"
        '
        'RectangleShape9
        '
        Me.RectangleShape9.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape9, "RectangleShape9")
        Me.RectangleShape9.Name = "RectangleShape9"
        '
        'RectangleShape10
        '
        Me.RectangleShape10.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape10, "RectangleShape10")
        Me.RectangleShape10.Name = "RectangleShape10"
        '
        'RectangleShapeH2
        '
        resources.ApplyResources(Me.RectangleShapeH2, "RectangleShapeH2")
        Me.RectangleShapeH2.Name = "RectangleShapeH2"
        '
        'RectangleShapeH4
        '
        resources.ApplyResources(Me.RectangleShapeH4, "RectangleShapeH4")
        Me.RectangleShapeH4.Name = "RectangleShapeH4"
        '
        'RectangleShape12
        '
        Me.RectangleShape12.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape12, "RectangleShape12")
        Me.RectangleShape12.Name = "RectangleShape12"
        '
        'RectangleShape11
        '
        Me.RectangleShape11.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape11, "RectangleShape11")
        Me.RectangleShape11.Name = "RectangleShape11"
        '
        'RectangleShapeH3
        '
        resources.ApplyResources(Me.RectangleShapeH3, "RectangleShapeH3")
        Me.RectangleShapeH3.Name = "RectangleShapeH3"
        '
        'RectangleShapeH7
        '
        resources.ApplyResources(Me.RectangleShapeH7, "RectangleShapeH7")
        Me.RectangleShapeH7.Name = "RectangleShapeH7"
        '
        'RectangleShape15
        '
        Me.RectangleShape15.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape15, "RectangleShape15")
        Me.RectangleShape15.Name = "RectangleShape15"
        '
        'RectangleShape16
        '
        Me.RectangleShape16.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape16, "RectangleShape16")
        Me.RectangleShape16.Name = "RectangleShape16"
        '
        'RectangleShapeH8
        '
        resources.ApplyResources(Me.RectangleShapeH8, "RectangleShapeH8")
        Me.RectangleShapeH8.Name = "RectangleShapeH8"
        '
        'RectangleShapeH6
        '
        resources.ApplyResources(Me.RectangleShapeH6, "RectangleShapeH6")
        Me.RectangleShapeH6.Name = "RectangleShapeH6"
        '
        'RectangleShape14
        '
        Me.RectangleShape14.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape14, "RectangleShape14")
        Me.RectangleShape14.Name = "RectangleShape14"
        '
        'RectangleShape13
        '
        Me.RectangleShape13.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape13, "RectangleShape13")
        Me.RectangleShape13.Name = "RectangleShape13"
        '
        'RectangleShapeH5
        '
        resources.ApplyResources(Me.RectangleShapeH5, "RectangleShapeH5")
        Me.RectangleShapeH5.Name = "RectangleShapeH5"
        '
        'RectangleShapeT5
        '
        resources.ApplyResources(Me.RectangleShapeT5, "RectangleShapeT5")
        Me.RectangleShapeT5.Name = "RectangleShapeT5"
        '
        'RectangleShape5
        '
        Me.RectangleShape5.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape5, "RectangleShape5")
        Me.RectangleShape5.Name = "RectangleShape5"
        '
        'RectangleShape6
        '
        Me.RectangleShape6.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape6, "RectangleShape6")
        Me.RectangleShape6.Name = "RectangleShape6"
        '
        'RectangleShapeT6
        '
        resources.ApplyResources(Me.RectangleShapeT6, "RectangleShapeT6")
        Me.RectangleShapeT6.Name = "RectangleShapeT6"
        '
        'RectangleShapeT8
        '
        resources.ApplyResources(Me.RectangleShapeT8, "RectangleShapeT8")
        Me.RectangleShapeT8.Name = "RectangleShapeT8"
        '
        'RectangleShape8
        '
        Me.RectangleShape8.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape8, "RectangleShape8")
        Me.RectangleShape8.Name = "RectangleShape8"
        '
        'RectangleShape7
        '
        Me.RectangleShape7.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape7, "RectangleShape7")
        Me.RectangleShape7.Name = "RectangleShape7"
        '
        'RectangleShapeT7
        '
        resources.ApplyResources(Me.RectangleShapeT7, "RectangleShapeT7")
        Me.RectangleShapeT7.Name = "RectangleShapeT7"
        '
        'RectangleShapeT3
        '
        resources.ApplyResources(Me.RectangleShapeT3, "RectangleShapeT3")
        Me.RectangleShapeT3.Name = "RectangleShapeT3"
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape3, "RectangleShape3")
        Me.RectangleShape3.Name = "RectangleShape3"
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape4, "RectangleShape4")
        Me.RectangleShape4.Name = "RectangleShape4"
        '
        'RectangleShapeT4
        '
        resources.ApplyResources(Me.RectangleShapeT4, "RectangleShapeT4")
        Me.RectangleShapeT4.Name = "RectangleShapeT4"
        '
        'RectangleShapeT2
        '
        resources.ApplyResources(Me.RectangleShapeT2, "RectangleShapeT2")
        Me.RectangleShapeT2.Name = "RectangleShapeT2"
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape2, "RectangleShape2")
        Me.RectangleShape2.Name = "RectangleShape2"
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.RectangleShape1, "RectangleShape1")
        Me.RectangleShape1.Name = "RectangleShape1"
        '
        'RectangleShapeT1
        '
        resources.ApplyResources(Me.RectangleShapeT1, "RectangleShapeT1")
        Me.RectangleShapeT1.Name = "RectangleShapeT1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7"), resources.GetString("ComboBox1.Items8"), resources.GetString("ComboBox1.Items9"), resources.GetString("ComboBox1.Items10")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3")})
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Tool_1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tool_1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShapeH1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeH5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShapeT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
End Class
