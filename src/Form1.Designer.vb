<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim OutlookBarButton25 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton26 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton27 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton28 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton29 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton30 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton31 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton32 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton17 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton18 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton19 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton20 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton21 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton22 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton23 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton24 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton9 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton10 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton11 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton12 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton13 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton14 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton15 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton16 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton1 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton2 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton3 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton4 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton5 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton6 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton7 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim OutlookBarButton8 As Cyvivio.OutlookBarButton = New Cyvivio.OutlookBarButton
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OutlookBar4 = New Cyvivio.OutlookBar
        Me.OutlookBar3 = New Cyvivio.OutlookBar
        Me.OutlookBar1 = New Cyvivio.OutlookBar
        Me.OutlookBar2 = New Cyvivio.OutlookBar
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OutlookBar2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutlookBar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutlookBar3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OutlookBar4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1153, 751)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'OutlookBar4
        '
        Me.OutlookBar4.ButtonColorHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar4.ButtonColorHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar4.ButtonColorPassiveBottom = System.Drawing.Color.DimGray
        Me.OutlookBar4.ButtonColorPassiveTop = System.Drawing.Color.Silver
        Me.OutlookBar4.ButtonColorSelectedAndHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar4.ButtonColorSelectedAndHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar4.ButtonColorSelectedBottom = System.Drawing.Color.Gainsboro
        Me.OutlookBar4.ButtonColorSelectedTop = System.Drawing.Color.DimGray
        Me.OutlookBar4.ButtonHeight = 55
        OutlookBarButton25.Image = CType(resources.GetObject("OutlookBarButton25.Image"), System.Drawing.Icon)
        OutlookBarButton25.Text = "Mail"
        OutlookBarButton26.Image = CType(resources.GetObject("OutlookBarButton26.Image"), System.Drawing.Icon)
        OutlookBarButton26.Text = "Calendar"
        OutlookBarButton27.Image = CType(resources.GetObject("OutlookBarButton27.Image"), System.Drawing.Icon)
        OutlookBarButton27.Text = "Contacts"
        OutlookBarButton28.Image = CType(resources.GetObject("OutlookBarButton28.Image"), System.Drawing.Icon)
        OutlookBarButton28.Text = "Tasks"
        OutlookBarButton29.Image = CType(resources.GetObject("OutlookBarButton29.Image"), System.Drawing.Icon)
        OutlookBarButton29.Text = "Notes"
        OutlookBarButton30.Image = CType(resources.GetObject("OutlookBarButton30.Image"), System.Drawing.Icon)
        OutlookBarButton30.Text = "Folder List"
        OutlookBarButton31.Image = CType(resources.GetObject("OutlookBarButton31.Image"), System.Drawing.Icon)
        OutlookBarButton31.Text = "Shortcuts"
        OutlookBarButton32.Image = CType(resources.GetObject("OutlookBarButton32.Image"), System.Drawing.Icon)
        OutlookBarButton32.Text = "Journal"
        Me.OutlookBar4.Buttons.Add(OutlookBarButton25)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton26)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton27)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton28)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton29)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton30)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton31)
        Me.OutlookBar4.Buttons.Add(OutlookBarButton32)
        Me.OutlookBar4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OutlookBar4.Font = New System.Drawing.Font("Alien Encounters", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutlookBar4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OutlookBar4.ForeColorSelected = System.Drawing.Color.Black
        Me.OutlookBar4.Location = New System.Drawing.Point(291, 550)
        Me.OutlookBar4.MinimumSize = New System.Drawing.Size(15, 38)
        Me.OutlookBar4.Name = "OutlookBar4"
        Me.OutlookBar4.OutlookBarLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OutlookBar4.Size = New System.Drawing.Size(282, 198)
        Me.OutlookBar4.TabIndex = 3
        Me.OutlookBar4.Text = "OutlookBar4"
        '
        'OutlookBar3
        '
        Me.OutlookBar3.ButtonColorHoveringBottom = System.Drawing.Color.Teal
        Me.OutlookBar3.ButtonColorHoveringTop = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OutlookBar3.ButtonColorPassiveBottom = System.Drawing.SystemColors.Highlight
        Me.OutlookBar3.ButtonColorPassiveTop = System.Drawing.Color.SlateGray
        Me.OutlookBar3.ButtonColorSelectedAndHoveringBottom = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OutlookBar3.ButtonColorSelectedAndHoveringTop = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OutlookBar3.ButtonColorSelectedBottom = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OutlookBar3.ButtonColorSelectedTop = System.Drawing.Color.Red
        Me.OutlookBar3.ButtonHeight = 35
        OutlookBarButton17.Image = CType(resources.GetObject("OutlookBarButton17.Image"), System.Drawing.Icon)
        OutlookBarButton17.Text = "Mail"
        OutlookBarButton18.Image = CType(resources.GetObject("OutlookBarButton18.Image"), System.Drawing.Icon)
        OutlookBarButton18.Text = "Calendar"
        OutlookBarButton19.Image = CType(resources.GetObject("OutlookBarButton19.Image"), System.Drawing.Icon)
        OutlookBarButton19.Text = "Contacts"
        OutlookBarButton20.Image = CType(resources.GetObject("OutlookBarButton20.Image"), System.Drawing.Icon)
        OutlookBarButton20.Text = "Tasks"
        OutlookBarButton21.Image = CType(resources.GetObject("OutlookBarButton21.Image"), System.Drawing.Icon)
        OutlookBarButton21.Text = "Notes"
        OutlookBarButton22.Image = CType(resources.GetObject("OutlookBarButton22.Image"), System.Drawing.Icon)
        OutlookBarButton22.Text = "Folder List"
        OutlookBarButton23.Image = CType(resources.GetObject("OutlookBarButton23.Image"), System.Drawing.Icon)
        OutlookBarButton23.Text = "Shortcuts"
        OutlookBarButton24.Image = CType(resources.GetObject("OutlookBarButton24.Image"), System.Drawing.Icon)
        OutlookBarButton24.Text = "Journal"
        Me.OutlookBar3.Buttons.Add(OutlookBarButton17)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton18)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton19)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton20)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton21)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton22)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton23)
        Me.OutlookBar3.Buttons.Add(OutlookBarButton24)
        Me.OutlookBar3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OutlookBar3.Font = New System.Drawing.Font("X-Files", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutlookBar3.ForeColor = System.Drawing.Color.MediumBlue
        Me.OutlookBar3.ForeColorSelected = System.Drawing.Color.LimeGreen
        Me.OutlookBar3.Location = New System.Drawing.Point(3, 425)
        Me.OutlookBar3.MinimumSize = New System.Drawing.Size(16, 43)
        Me.OutlookBar3.Name = "OutlookBar3"
        Me.OutlookBar3.OutlookBarLineColor = System.Drawing.Color.Crimson
        Me.OutlookBar3.Renderer = Cyvivio.Renderer.Custom
        Me.OutlookBar3.Size = New System.Drawing.Size(282, 323)
        Me.OutlookBar3.TabIndex = 4
        Me.OutlookBar3.Text = "OutlookBar3"
        '
        'OutlookBar1
        '
        Me.OutlookBar1.ButtonColorHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar1.ButtonColorHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar1.ButtonColorPassiveBottom = System.Drawing.Color.DimGray
        Me.OutlookBar1.ButtonColorPassiveTop = System.Drawing.Color.Silver
        Me.OutlookBar1.ButtonColorSelectedAndHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar1.ButtonColorSelectedAndHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar1.ButtonColorSelectedBottom = System.Drawing.Color.Gainsboro
        Me.OutlookBar1.ButtonColorSelectedTop = System.Drawing.Color.DimGray
        Me.OutlookBar1.ButtonHeight = 55
        OutlookBarButton9.Image = CType(resources.GetObject("OutlookBarButton9.Image"), System.Drawing.Icon)
        OutlookBarButton9.Text = "Mail"
        OutlookBarButton10.Image = CType(resources.GetObject("OutlookBarButton10.Image"), System.Drawing.Icon)
        OutlookBarButton10.Text = "Calendar"
        OutlookBarButton11.Image = CType(resources.GetObject("OutlookBarButton11.Image"), System.Drawing.Icon)
        OutlookBarButton11.Text = "Contacts"
        OutlookBarButton12.Image = CType(resources.GetObject("OutlookBarButton12.Image"), System.Drawing.Icon)
        OutlookBarButton12.Text = "Tasks"
        OutlookBarButton13.Image = CType(resources.GetObject("OutlookBarButton13.Image"), System.Drawing.Icon)
        OutlookBarButton13.Text = "Notes"
        OutlookBarButton14.Image = CType(resources.GetObject("OutlookBarButton14.Image"), System.Drawing.Icon)
        OutlookBarButton14.Text = "Folder List"
        OutlookBarButton15.Image = CType(resources.GetObject("OutlookBarButton15.Image"), System.Drawing.Icon)
        OutlookBarButton15.Text = "Shortcuts"
        OutlookBarButton16.Image = CType(resources.GetObject("OutlookBarButton16.Image"), System.Drawing.Icon)
        OutlookBarButton16.Text = "Journal"
        Me.OutlookBar1.Buttons.Add(OutlookBarButton9)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton10)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton11)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton12)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton13)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton14)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton15)
        Me.OutlookBar1.Buttons.Add(OutlookBarButton16)
        Me.OutlookBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OutlookBar1.Font = New System.Drawing.Font("Alien Encounters", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutlookBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OutlookBar1.ForeColorSelected = System.Drawing.Color.Black
        Me.OutlookBar1.Location = New System.Drawing.Point(867, 520)
        Me.OutlookBar1.MinimumSize = New System.Drawing.Size(16, 63)
        Me.OutlookBar1.Name = "OutlookBar1"
        Me.OutlookBar1.OutlookBarLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OutlookBar1.Renderer = Cyvivio.Renderer.Custom
        Me.OutlookBar1.Size = New System.Drawing.Size(283, 228)
        Me.OutlookBar1.TabIndex = 5
        Me.OutlookBar1.Text = "OutlookBar1"
        '
        'OutlookBar2
        '
        Me.OutlookBar2.ButtonColorHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar2.ButtonColorHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar2.ButtonColorPassiveBottom = System.Drawing.Color.DimGray
        Me.OutlookBar2.ButtonColorPassiveTop = System.Drawing.Color.Silver
        Me.OutlookBar2.ButtonColorSelectedAndHoveringBottom = System.Drawing.Color.Empty
        Me.OutlookBar2.ButtonColorSelectedAndHoveringTop = System.Drawing.Color.Empty
        Me.OutlookBar2.ButtonColorSelectedBottom = System.Drawing.Color.Gainsboro
        Me.OutlookBar2.ButtonColorSelectedTop = System.Drawing.Color.DimGray
        Me.OutlookBar2.ButtonHeight = 25
        OutlookBarButton1.Image = CType(resources.GetObject("OutlookBarButton1.Image"), System.Drawing.Icon)
        OutlookBarButton1.Text = "Mail"
        OutlookBarButton2.Image = CType(resources.GetObject("OutlookBarButton2.Image"), System.Drawing.Icon)
        OutlookBarButton2.Text = "Calendar"
        OutlookBarButton3.Image = CType(resources.GetObject("OutlookBarButton3.Image"), System.Drawing.Icon)
        OutlookBarButton3.Text = "Contacts"
        OutlookBarButton4.Image = CType(resources.GetObject("OutlookBarButton4.Image"), System.Drawing.Icon)
        OutlookBarButton4.Text = "Tasks"
        OutlookBarButton5.Image = CType(resources.GetObject("OutlookBarButton5.Image"), System.Drawing.Icon)
        OutlookBarButton5.Text = "Notes"
        OutlookBarButton6.Image = CType(resources.GetObject("OutlookBarButton6.Image"), System.Drawing.Icon)
        OutlookBarButton6.Text = "Folder List"
        OutlookBarButton7.Image = CType(resources.GetObject("OutlookBarButton7.Image"), System.Drawing.Icon)
        OutlookBarButton7.Text = "Shortcuts"
        OutlookBarButton8.Image = CType(resources.GetObject("OutlookBarButton8.Image"), System.Drawing.Icon)
        OutlookBarButton8.Text = "Journal"
        Me.OutlookBar2.Buttons.Add(OutlookBarButton1)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton2)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton3)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton4)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton5)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton6)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton7)
        Me.OutlookBar2.Buttons.Add(OutlookBarButton8)
        Me.OutlookBar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OutlookBar2.Font = New System.Drawing.Font("Alien Encounters", 26.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutlookBar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OutlookBar2.ForeColorSelected = System.Drawing.Color.Black
        Me.OutlookBar2.Location = New System.Drawing.Point(579, 452)
        Me.OutlookBar2.MinimumSize = New System.Drawing.Size(16, 40)
        Me.OutlookBar2.Name = "OutlookBar2"
        Me.OutlookBar2.OutlookBarLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OutlookBar2.Renderer = Cyvivio.Renderer.Outlook2007
        Me.OutlookBar2.Size = New System.Drawing.Size(282, 296)
        Me.OutlookBar2.TabIndex = 6
        Me.OutlookBar2.Text = "OutlookBar2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1163, 761)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Name = "Form1"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Text = "Form1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OutlookBar2 As Cyvivio.OutlookBar
    Friend WithEvents OutlookBar1 As Cyvivio.OutlookBar
    Friend WithEvents OutlookBar3 As Cyvivio.OutlookBar
    Friend WithEvents OutlookBar4 As Cyvivio.OutlookBar

End Class
