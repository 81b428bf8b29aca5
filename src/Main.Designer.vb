<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Volume", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Network LAN", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Network Wi-Fi", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Action Center", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem43 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem44 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem45 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem46 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem47 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem48 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem49 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem50 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem51 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem52 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem53 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.IL = New System.Windows.Forms.ImageList(Me.components)
        Me.bRestoreOriginalIcons = New System.Windows.Forms.Button()
        Me.bChangeSelectedIcon = New System.Windows.Forms.Button()
        Me.pDev = New System.Windows.Forms.Panel()
        Me.lllDev = New System.Windows.Forms.LinkLabel()
        Me.llDev = New System.Windows.Forms.Label()
        Me.pbDev = New System.Windows.Forms.PictureBox()
        Me.oIcon = New System.Windows.Forms.OpenFileDialog()
        Me.pDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvItems
        '
        Me.lvItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        ListViewGroup1.Header = "Volume"
        ListViewGroup1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup1.Name = "SndVolSSO.dll"
        ListViewGroup2.Header = "Network LAN"
        ListViewGroup2.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup2.Name = "pnidui.dll"
        ListViewGroup3.Header = "Network Wi-Fi"
        ListViewGroup3.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup3.Name = "pnidui.dll"
        ListViewGroup4.Header = "Action Center"
        ListViewGroup4.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup4.Name = "ActionCenter.dll"
        Me.lvItems.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem1.StateImageIndex = 0
        ListViewItem1.ToolTipText = "120"
        ListViewItem2.Group = ListViewGroup1
        ListViewItem2.StateImageIndex = 0
        ListViewItem2.ToolTipText = "121"
        ListViewItem3.Group = ListViewGroup1
        ListViewItem3.StateImageIndex = 0
        ListViewItem3.ToolTipText = "122"
        ListViewItem4.Group = ListViewGroup1
        ListViewItem4.StateImageIndex = 0
        ListViewItem4.ToolTipText = "123"
        ListViewItem5.Group = ListViewGroup1
        ListViewItem5.StateImageIndex = 0
        ListViewItem5.ToolTipText = "124"
        ListViewItem6.Group = ListViewGroup1
        ListViewItem6.StateImageIndex = 0
        ListViewItem6.ToolTipText = "125"
        ListViewItem7.Group = ListViewGroup2
        ListViewItem7.StateImageIndex = 0
        ListViewItem7.ToolTipText = "3020"
        ListViewItem8.Group = ListViewGroup2
        ListViewItem8.StateImageIndex = 0
        ListViewItem8.ToolTipText = "3035"
        ListViewItem9.Group = ListViewGroup2
        ListViewItem9.StateImageIndex = 0
        ListViewItem9.ToolTipText = "3048"
        ListViewItem10.Group = ListViewGroup2
        ListViewItem10.StateImageIndex = 0
        ListViewItem10.ToolTipText = "3051"
        ListViewItem11.Group = ListViewGroup2
        ListViewItem11.StateImageIndex = 0
        ListViewItem11.ToolTipText = "3054"
        ListViewItem12.Group = ListViewGroup2
        ListViewItem12.StateImageIndex = 0
        ListViewItem12.ToolTipText = "3081"
        ListViewItem13.Group = ListViewGroup2
        ListViewItem13.StateImageIndex = 0
        ListViewItem13.ToolTipText = "3082"
        ListViewItem14.Group = ListViewGroup2
        ListViewItem14.StateImageIndex = 0
        ListViewItem14.ToolTipText = "3083"
        ListViewItem15.Group = ListViewGroup2
        ListViewItem15.StateImageIndex = 0
        ListViewItem15.ToolTipText = "3084"
        ListViewItem16.Group = ListViewGroup2
        ListViewItem16.StateImageIndex = 0
        ListViewItem16.ToolTipText = "3085"
        ListViewItem17.Group = ListViewGroup2
        ListViewItem17.StateImageIndex = 0
        ListViewItem17.ToolTipText = "3086"
        ListViewItem18.Group = ListViewGroup2
        ListViewItem18.StateImageIndex = 0
        ListViewItem18.ToolTipText = "3087"
        ListViewItem19.Group = ListViewGroup2
        ListViewItem19.StateImageIndex = 0
        ListViewItem19.ToolTipText = "3088"
        ListViewItem20.Group = ListViewGroup2
        ListViewItem20.StateImageIndex = 0
        ListViewItem20.ToolTipText = "3089"
        ListViewItem21.Group = ListViewGroup3
        ListViewItem21.StateImageIndex = 0
        ListViewItem21.ToolTipText = "3021"
        ListViewItem22.Group = ListViewGroup3
        ListViewItem22.StateImageIndex = 0
        ListViewItem22.ToolTipText = "3022"
        ListViewItem23.Group = ListViewGroup3
        ListViewItem23.StateImageIndex = 0
        ListViewItem23.ToolTipText = "3023"
        ListViewItem24.Group = ListViewGroup3
        ListViewItem24.StateImageIndex = 0
        ListViewItem24.ToolTipText = "3024"
        ListViewItem25.Group = ListViewGroup3
        ListViewItem25.StateImageIndex = 0
        ListViewItem25.ToolTipText = "3025"
        ListViewItem26.Group = ListViewGroup3
        ListViewItem26.StateImageIndex = 0
        ListViewItem26.ToolTipText = "3026"
        ListViewItem27.Group = ListViewGroup3
        ListViewItem27.StateImageIndex = 0
        ListViewItem27.ToolTipText = "3027"
        ListViewItem28.Group = ListViewGroup3
        ListViewItem28.StateImageIndex = 0
        ListViewItem28.ToolTipText = "3028"
        ListViewItem29.Group = ListViewGroup3
        ListViewItem29.StateImageIndex = 0
        ListViewItem29.ToolTipText = "3029"
        ListViewItem30.Group = ListViewGroup3
        ListViewItem30.StateImageIndex = 0
        ListViewItem30.ToolTipText = "3030"
        ListViewItem31.Group = ListViewGroup3
        ListViewItem31.StateImageIndex = 0
        ListViewItem31.ToolTipText = "3031"
        ListViewItem32.Group = ListViewGroup3
        ListViewItem32.StateImageIndex = 0
        ListViewItem32.ToolTipText = "3032"
        ListViewItem33.Group = ListViewGroup3
        ListViewItem33.StateImageIndex = 0
        ListViewItem33.ToolTipText = "3066"
        ListViewItem34.Group = ListViewGroup3
        ListViewItem34.ToolTipText = "3067"
        ListViewItem35.Group = ListViewGroup3
        ListViewItem35.ToolTipText = "3071"
        ListViewItem36.Group = ListViewGroup3
        ListViewItem36.ToolTipText = "3072"
        ListViewItem37.Group = ListViewGroup3
        ListViewItem37.ToolTipText = "3073"
        ListViewItem38.Group = ListViewGroup3
        ListViewItem38.ToolTipText = "3074"
        ListViewItem39.Group = ListViewGroup3
        ListViewItem39.ToolTipText = "3075"
        ListViewItem40.Group = ListViewGroup3
        ListViewItem40.ToolTipText = "3076"
        ListViewItem41.Group = ListViewGroup3
        ListViewItem41.ToolTipText = "3077"
        ListViewItem42.Group = ListViewGroup3
        ListViewItem42.ToolTipText = "3078"
        ListViewItem43.Group = ListViewGroup3
        ListViewItem43.ToolTipText = "3079"
        ListViewItem44.Group = ListViewGroup3
        ListViewItem44.ToolTipText = "3091"
        ListViewItem45.Group = ListViewGroup3
        ListViewItem45.ToolTipText = "3092"
        ListViewItem46.Group = ListViewGroup3
        ListViewItem46.ToolTipText = "3093"
        ListViewItem47.Group = ListViewGroup3
        ListViewItem47.ToolTipText = "3094"
        ListViewItem48.Group = ListViewGroup3
        ListViewItem48.ToolTipText = "3095"
        ListViewItem49.Group = ListViewGroup3
        ListViewItem49.ToolTipText = "3096"
        ListViewItem50.Group = ListViewGroup4
        ListViewItem50.ToolTipText = "5"
        ListViewItem51.Group = ListViewGroup4
        ListViewItem51.ToolTipText = "6"
        ListViewItem52.Group = ListViewGroup4
        ListViewItem52.ToolTipText = "7"
        ListViewItem53.Group = ListViewGroup4
        ListViewItem53.ToolTipText = "8"
        Me.lvItems.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42, ListViewItem43, ListViewItem44, ListViewItem45, ListViewItem46, ListViewItem47, ListViewItem48, ListViewItem49, ListViewItem50, ListViewItem51, ListViewItem52, ListViewItem53})
        Me.lvItems.LargeImageList = Me.IL
        Me.lvItems.Location = New System.Drawing.Point(12, 12)
        Me.lvItems.MultiSelect = False
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(397, 320)
        Me.lvItems.SmallImageList = Me.IL
        Me.lvItems.TabIndex = 0
        Me.lvItems.TileSize = New System.Drawing.Size(38, 32)
        Me.lvItems.UseCompatibleStateImageBehavior = False
        Me.lvItems.View = System.Windows.Forms.View.Tile
        '
        'IL
        '
        Me.IL.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.IL.ImageSize = New System.Drawing.Size(32, 32)
        Me.IL.TransparentColor = System.Drawing.Color.Transparent
        '
        'bRestoreOriginalIcons
        '
        Me.bRestoreOriginalIcons.Location = New System.Drawing.Point(12, 369)
        Me.bRestoreOriginalIcons.Name = "bRestoreOriginalIcons"
        Me.bRestoreOriginalIcons.Size = New System.Drawing.Size(223, 25)
        Me.bRestoreOriginalIcons.TabIndex = 2
        Me.bRestoreOriginalIcons.Text = "Restore Original Icons"
        Me.bRestoreOriginalIcons.UseVisualStyleBackColor = True
        '
        'bChangeSelectedIcon
        '
        Me.bChangeSelectedIcon.Location = New System.Drawing.Point(12, 338)
        Me.bChangeSelectedIcon.Name = "bChangeSelectedIcon"
        Me.bChangeSelectedIcon.Size = New System.Drawing.Size(223, 25)
        Me.bChangeSelectedIcon.TabIndex = 1
        Me.bChangeSelectedIcon.Text = "Change Selected Icon"
        Me.bChangeSelectedIcon.UseVisualStyleBackColor = True
        '
        'pDev
        '
        Me.pDev.Controls.Add(Me.lllDev)
        Me.pDev.Controls.Add(Me.llDev)
        Me.pDev.Controls.Add(Me.pbDev)
        Me.pDev.Location = New System.Drawing.Point(241, 338)
        Me.pDev.Name = "pDev"
        Me.pDev.Size = New System.Drawing.Size(168, 56)
        Me.pDev.TabIndex = 3
        '
        'lllDev
        '
        Me.lllDev.Location = New System.Drawing.Point(51, 29)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(118, 20)
        Me.lllDev.TabIndex = 1
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "devsite.example"
        Me.lllDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDev
        '
        Me.llDev.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDev.Location = New System.Drawing.Point(51, 7)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(118, 20)
        Me.llDev.TabIndex = 0
        Me.llDev.Text = "Jordan Sample"
        Me.llDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDev
        '
        Me.pbDev.Image = Global.W7TIC.My.Resources.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 3)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.TabIndex = 3
        Me.pbDev.TabStop = False
        '
        'oIcon
        '
        Me.oIcon.Filter = "Icons|*.ico"
        Me.oIcon.Title = "Select the new icon:"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(421, 406)
        Me.Controls.Add(Me.pDev)
        Me.Controls.Add(Me.bRestoreOriginalIcons)
        Me.Controls.Add(Me.bChangeSelectedIcon)
        Me.Controls.Add(Me.lvItems)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Tray Icons Changer"
        Me.TopMost = True
        Me.pDev.ResumeLayout(False)
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvItems As System.Windows.Forms.ListView
    Friend WithEvents bRestoreOriginalIcons As System.Windows.Forms.Button
    Friend WithEvents bChangeSelectedIcon As System.Windows.Forms.Button
    Friend WithEvents pDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox
    Private WithEvents IL As System.Windows.Forms.ImageList
    Friend WithEvents oIcon As System.Windows.Forms.OpenFileDialog
End Class
