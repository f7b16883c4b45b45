Namespace Tarot
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Button1 = New Button()
        Passé = New PictureBox()
        Présent = New PictureBox()
        Futur = New PictureBox()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        TextBox2 = New TextBox()
        TextBox1 = New TextBox()
        TextBox3 = New TextBox()
        TableLayoutPanel1 = New TableLayoutPanel()
        CType(Passé, ComponentModel.ISupportInitialize).BeginInit()
        CType(Présent, ComponentModel.ISupportInitialize).BeginInit()
        CType(Futur, ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Button1
        ' 
        Button1.Anchor = AnchorStyles.None
        Button1.FlatStyle = FlatStyle.Flat
        Button1.Font = New Font("Palatino Linotype", 24F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button1.Location = New Point(486, 736)
        Button1.Name = "Button1"
        Button1.Size = New Size(262, 83)
        Button1.TabIndex = 0
        Button1.Text = "Tirer les cartes"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Passé
        ' 
        Passé.Dock = DockStyle.Fill
        Passé.Image = My.Resources.Resources.Derrière
        Passé.Location = New Point(44, 88)
        Passé.Name = "Passé"
        Passé.Size = New Size(365, 485)
        Passé.SizeMode = PictureBoxSizeMode.Zoom
        Passé.TabIndex = 1
        Passé.TabStop = False
        ' 
        ' Présent
        ' 
        Présent.Dock = DockStyle.Fill
        Présent.Image = My.Resources.Resources.Derrière
        Présent.Location = New Point(435, 88)
        Présent.Name = "Présent"
        Présent.Size = New Size(365, 485)
        Présent.SizeMode = PictureBoxSizeMode.Zoom
        Présent.TabIndex = 2
        Présent.TabStop = False
        ' 
        ' Futur
        ' 
        Futur.Dock = DockStyle.Fill
        Futur.Image = My.Resources.Resources.Derrière
        Futur.Location = New Point(826, 88)
        Futur.Name = "Futur"
        Futur.Size = New Size(365, 485)
        Futur.SizeMode = PictureBoxSizeMode.Zoom
        Futur.TabIndex = 3
        Futur.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.Transparent
        Label1.Dock = DockStyle.Fill
        Label1.Font = New Font("Palatino Linotype", 26.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(44, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(365, 70)
        Label1.TabIndex = 4
        Label1.Text = "Passé"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.Transparent
        Label2.Dock = DockStyle.Fill
        Label2.Font = New Font("Palatino Linotype", 26.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(435, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(365, 70)
        Label2.TabIndex = 5
        Label2.Text = "Présent"
        Label2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label3
        ' 
        Label3.BackColor = Color.Transparent
        Label3.Dock = DockStyle.Fill
        Label3.Font = New Font("Palatino Linotype", 26.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label3.Location = New Point(826, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(365, 70)
        Label3.TabIndex = 6
        Label3.Text = "Futur"
        Label3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TextBox2
        ' 
        TextBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TextBox2.BackColor = Color.FromArgb(CByte(247), CByte(249), CByte(170))
        TextBox2.BorderStyle = BorderStyle.FixedSingle
        TextBox2.Font = New Font("Palatino Linotype", 12F)
        TextBox2.Location = New Point(435, 588)
        TextBox2.Multiline = True
        TextBox2.Name = "TextBox2"
        TextBox2.ReadOnly = True
        TextBox2.Size = New Size(365, 133)
        TextBox2.TabIndex = 8
        ' 
        ' TextBox1
        ' 
        TextBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TextBox1.BackColor = Color.FromArgb(CByte(247), CByte(249), CByte(170))
        TextBox1.BorderStyle = BorderStyle.FixedSingle
        TextBox1.Font = New Font("Palatino Linotype", 12F)
        TextBox1.Location = New Point(44, 588)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ReadOnly = True
        TextBox1.Size = New Size(365, 133)
        TextBox1.TabIndex = 9
        ' 
        ' TextBox3
        ' 
        TextBox3.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TextBox3.BackColor = Color.FromArgb(CByte(247), CByte(249), CByte(170))
        TextBox3.BorderStyle = BorderStyle.FixedSingle
        TextBox3.Font = New Font("Palatino Linotype", 12F)
        TextBox3.Location = New Point(826, 588)
        TextBox3.Multiline = True
        TextBox3.Name = "TextBox3"
        TextBox3.ReadOnly = True
        TextBox3.Size = New Size(365, 133)
        TextBox3.TabIndex = 10
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TableLayoutPanel1.BackColor = Color.Transparent
        TableLayoutPanel1.ColumnCount = 7
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 3.4486604F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 31.037947F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 1.7192439F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 31.037947F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 1.7182589F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 31.037947F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle())
        TableLayoutPanel1.Controls.Add(Label1, 1, 0)
        TableLayoutPanel1.Controls.Add(Label3, 5, 0)
        TableLayoutPanel1.Controls.Add(Passé, 1, 2)
        TableLayoutPanel1.Controls.Add(Présent, 3, 2)
        TableLayoutPanel1.Controls.Add(Futur, 5, 2)
        TableLayoutPanel1.Controls.Add(TextBox1, 1, 4)
        TableLayoutPanel1.Controls.Add(TextBox2, 3, 4)
        TableLayoutPanel1.Controls.Add(TextBox3, 5, 4)
        TableLayoutPanel1.Controls.Add(Button1, 3, 6)
        TableLayoutPanel1.Controls.Add(Label2, 3, 0)
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 7
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 8.56F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 1.88F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 59.59F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 1.21F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 16.87F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 0.97F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10.92F))
        TableLayoutPanel1.Size = New Size(1196, 824)
        TableLayoutPanel1.TabIndex = 11
        ' 
        ' Form1
        ' 
        AcceptButton = Button1
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(252), CByte(248), CByte(156))
        BackgroundImage = My.Resources.Resources.Fond
        BackgroundImageLayout = ImageLayout.Stretch
        ClientSize = New Size(1196, 824)
        Controls.Add(TableLayoutPanel1)
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tarot"
        WindowState = FormWindowState.Maximized
        CType(Passé, ComponentModel.ISupportInitialize).EndInit()
        CType(Présent, ComponentModel.ISupportInitialize).EndInit()
        CType(Futur, ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents Passé As PictureBox
    Friend WithEvents Présent As PictureBox
    Friend WithEvents Futur As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel

End Class
End Namespace
