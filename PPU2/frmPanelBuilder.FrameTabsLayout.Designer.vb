#Region "Imports"
Imports C1.Win.C1Command

Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D 'For Curved Line
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form
#Region "Windows Code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        Me._lblComm_17.Size = New System.Drawing.Size(55, 14)
        Me._lblComm_17.TabIndex = 45
        Me._lblComm_17.Text = "40"" Panel "
        Me._lblComm_18.AutoSize = True
        Me._lblComm_18.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_18.Location = New System.Drawing.Point(144, 124)
        Me._lblComm_18.Name = "_lblComm_18"
        Me._lblComm_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_18.Size = New System.Drawing.Size(52, 14)
        Me._lblComm_18.TabIndex = 44
        Me._lblComm_18.Text = "48"" Panel"
        Me._lblComm_19.AutoSize = True
        Me._lblComm_19.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_19.Location = New System.Drawing.Point(201, 124)
        Me._lblComm_19.Name = "_lblComm_19"
        Me._lblComm_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_19.Size = New System.Drawing.Size(55, 14)
        Me._lblComm_19.TabIndex = 43
        Me._lblComm_19.Text = "56"" Panel "
        Me._lblComm_3.AutoSize = True
        Me._lblComm_3.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_3.Location = New System.Drawing.Point(24, 124)
        Me._lblComm_3.Name = "_lblComm_3"
        Me._lblComm_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_3.Size = New System.Drawing.Size(55, 14)
        Me._lblComm_3.TabIndex = 42
        Me._lblComm_3.Text = "32"" Panel "
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.lblFram40_1)
        Me.TabPage2.Controls.Add(Me.lblFram48_1)
        Me.TabPage2.Controls.Add(Me.lblFram56_1)
        Me.TabPage2.Controls.Add(Me.lblFram32_1)
        Me.TabPage2.Controls.Add(Me.lblFram64_1)
        Me.TabPage2.Controls.Add(Me.lblFram72_1)
        Me.TabPage2.Controls.Add(Me.lblFram80_1)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(283, 331)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Monolithic"
        Me.lblFram40_1.Image = CType(resources.GetObject("lblFram40_1.Image"), System.Drawing.Image)
        Me.lblFram40_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram40_1.Location = New System.Drawing.Point(91, 83)
        Me.lblFram40_1.Name = "lblFram40_1"
        Me.lblFram40_1.Size = New System.Drawing.Size(37, 41)
        Me.lblFram40_1.TabIndex = 97
        Me.lblFram40_1.Tag = "1"
        Me.lblFram48_1.Image = CType(resources.GetObject("lblFram48_1.Image"), System.Drawing.Image)
        Me.lblFram48_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram48_1.Location = New System.Drawing.Point(149, 74)
        Me.lblFram48_1.Name = "lblFram48_1"
        Me.lblFram48_1.Size = New System.Drawing.Size(37, 50)
        Me.lblFram48_1.TabIndex = 96
        Me.lblFram48_1.Tag = "1"
        Me.lblFram56_1.Image = CType(resources.GetObject("lblFram56_1.Image"), System.Drawing.Image)
        Me.lblFram56_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram56_1.Location = New System.Drawing.Point(207, 66)
        Me.lblFram56_1.Name = "lblFram56_1"
        Me.lblFram56_1.Size = New System.Drawing.Size(37, 58)
        Me.lblFram56_1.TabIndex = 95
        Me.lblFram56_1.Tag = "1"
        Me.lblFram32_1.Image = CType(resources.GetObject("lblFram32_1.Image"), System.Drawing.Image)
        Me.lblFram32_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram32_1.Location = New System.Drawing.Point(33, 89)
        Me.lblFram32_1.Name = "lblFram32_1"
        Me.lblFram32_1.Size = New System.Drawing.Size(37, 35)
        Me.lblFram32_1.TabIndex = 94
        Me.lblFram32_1.Tag = "1"
        Me.lblFram64_1.Image = CType(resources.GetObject("lblFram64_1.Image"), System.Drawing.Image)
        Me.lblFram64_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram64_1.Location = New System.Drawing.Point(33, 182)
        Me.lblFram64_1.Name = "lblFram64_1"
        Me.lblFram64_1.Size = New System.Drawing.Size(37, 66)
        Me.lblFram64_1.TabIndex = 93
        Me.lblFram64_1.Tag = "1"
        Me.lblFram72_1.Image = CType(resources.GetObject("lblFram72_1.Image"), System.Drawing.Image)
        Me.lblFram72_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram72_1.Location = New System.Drawing.Point(91, 174)
        Me.lblFram72_1.Name = "lblFram72_1"
        Me.lblFram72_1.Size = New System.Drawing.Size(37, 74)
        Me.lblFram72_1.TabIndex = 92
        Me.lblFram72_1.Tag = "1"
        Me.lblFram80_1.Image = CType(resources.GetObject("lblFram80_1.Image"), System.Drawing.Image)
        Me.lblFram80_1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram80_1.Location = New System.Drawing.Point(149, 167)
        Me.lblFram80_1.Name = "lblFram80_1"
        Me.lblFram80_1.Size = New System.Drawing.Size(37, 81)
        Me.lblFram80_1.TabIndex = 91
        Me.lblFram80_1.Tag = "1"
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(144, 248)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(55, 14)
        Me.Label60.TabIndex = 90
        Me.Label60.Text = "80"" Panel "
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(84, 248)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(55, 14)
        Me.Label61.TabIndex = 89
        Me.Label61.Text = "72"" Panel "
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(24, 248)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(52, 14)
        Me.Label76.TabIndex = 88
        Me.Label76.Text = "64"" Panel"
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(84, 124)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(55, 14)
        Me.Label77.TabIndex = 87
        Me.Label77.Text = "40"" Panel "
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(144, 124)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(52, 14)
        Me.Label78.TabIndex = 86
        Me.Label78.Text = "48"" Panel"
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(201, 124)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(55, 14)
        Me.Label79.TabIndex = 85
        Me.Label79.Text = "56"" Panel "
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(24, 124)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(55, 14)
        Me.Label80.TabIndex = 84
        Me.Label80.Text = "32"" Panel "
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.lblFram40_2)
        Me.TabPage4.Controls.Add(Me.lblFram48_2)
        Me.TabPage4.Controls.Add(Me.lblFram56_2)
        Me.TabPage4.Controls.Add(Me.lblFram64_2)
        Me.TabPage4.Controls.Add(Me.lblFram72_2)
        Me.TabPage4.Controls.Add(Me.lblFram80_2)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.Label96)
        Me.TabPage4.Controls.Add(Me.Label97)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label99)
        Me.TabPage4.Controls.Add(Me.Label100)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(283, 331)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Segmented"
        Me.lblFram40_2.Image = CType(resources.GetObject("lblFram40_2.Image"), System.Drawing.Image)
        Me.lblFram40_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram40_2.Location = New System.Drawing.Point(91, 83)
        Me.lblFram40_2.Name = "lblFram40_2"
        Me.lblFram40_2.Size = New System.Drawing.Size(37, 41)
        Me.lblFram40_2.TabIndex = 83
        Me.lblFram40_2.Tag = "2"
        Me.lblFram48_2.Image = CType(resources.GetObject("lblFram48_2.Image"), System.Drawing.Image)
        Me.lblFram48_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram48_2.Location = New System.Drawing.Point(149, 74)
        Me.lblFram48_2.Name = "lblFram48_2"
        Me.lblFram48_2.Size = New System.Drawing.Size(37, 50)
        Me.lblFram48_2.TabIndex = 82
        Me.lblFram48_2.Tag = "2"
        Me.lblFram56_2.Image = CType(resources.GetObject("lblFram56_2.Image"), System.Drawing.Image)
        Me.lblFram56_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram56_2.Location = New System.Drawing.Point(207, 66)
        Me.lblFram56_2.Name = "lblFram56_2"
        Me.lblFram56_2.Size = New System.Drawing.Size(37, 58)
        Me.lblFram56_2.TabIndex = 81
        Me.lblFram56_2.Tag = "2"
        Me.lblFram64_2.Image = CType(resources.GetObject("lblFram64_2.Image"), System.Drawing.Image)
        Me.lblFram64_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram64_2.Location = New System.Drawing.Point(33, 182)
        Me.lblFram64_2.Name = "lblFram64_2"
        Me.lblFram64_2.Size = New System.Drawing.Size(37, 66)
        Me.lblFram64_2.TabIndex = 79
        Me.lblFram64_2.Tag = "2"
        Me.lblFram72_2.Image = CType(resources.GetObject("lblFram72_2.Image"), System.Drawing.Image)
        Me.lblFram72_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram72_2.Location = New System.Drawing.Point(91, 174)
        Me.lblFram72_2.Name = "lblFram72_2"
        Me.lblFram72_2.Size = New System.Drawing.Size(37, 74)
        Me.lblFram72_2.TabIndex = 78
        Me.lblFram72_2.Tag = "2"
        Me.lblFram80_2.Image = CType(resources.GetObject("lblFram80_2.Image"), System.Drawing.Image)
        Me.lblFram80_2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram80_2.Location = New System.Drawing.Point(149, 167)
        Me.lblFram80_2.Name = "lblFram80_2"
        Me.lblFram80_2.Size = New System.Drawing.Size(37, 81)
        Me.lblFram80_2.TabIndex = 77
        Me.lblFram80_2.Tag = "2"
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(144, 248)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(55, 14)
        Me.Label95.TabIndex = 76
        Me.Label95.Text = "80"" Panel "
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(84, 248)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(55, 14)
        Me.Label96.TabIndex = 75
        Me.Label96.Text = "72"" Panel "
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(24, 248)
        Me.Label97.Name = "Label97"
        Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label97.Size = New System.Drawing.Size(52, 14)
        Me.Label97.TabIndex = 74
        Me.Label97.Text = "64"" Panel"
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(84, 124)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(55, 14)
        Me.Label98.TabIndex = 73
        Me.Label98.Text = "40"" Panel "
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(144, 124)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(52, 14)
        Me.Label99.TabIndex = 72
        Me.Label99.Text = "48"" Panel"
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(201, 124)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(55, 14)
        Me.Label100.TabIndex = 71
        Me.Label100.Text = "56"" Panel "
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage6.Controls.Add(Me.lblFram40_3)
        Me.TabPage6.Controls.Add(Me.lblFram48_3)
        Me.TabPage6.Controls.Add(Me.lblFram56_3)
        Me.TabPage6.Controls.Add(Me.lblFram32_3)
        Me.TabPage6.Controls.Add(Me.lblFram64_3)
        Me.TabPage6.Controls.Add(Me.lblFram72_3)
        Me.TabPage6.Controls.Add(Me.lblFram80_3)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.Label110)
        Me.TabPage6.Controls.Add(Me.Label111)
        Me.TabPage6.Controls.Add(Me.Label112)
        Me.TabPage6.Controls.Add(Me.Label113)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(283, 331)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Full Height"
        Me.lblFram40_3.Image = CType(resources.GetObject("lblFram40_3.Image"), System.Drawing.Image)
        Me.lblFram40_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram40_3.Location = New System.Drawing.Point(91, 83)
        Me.lblFram40_3.Name = "lblFram40_3"
        Me.lblFram40_3.Size = New System.Drawing.Size(37, 41)
        Me.lblFram40_3.TabIndex = 83
        Me.lblFram40_3.Tag = "3"
        Me.lblFram48_3.Image = CType(resources.GetObject("lblFram48_3.Image"), System.Drawing.Image)
        Me.lblFram48_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram48_3.Location = New System.Drawing.Point(149, 74)
        Me.lblFram48_3.Name = "lblFram48_3"
        Me.lblFram48_3.Size = New System.Drawing.Size(37, 50)
        Me.lblFram48_3.TabIndex = 82
        Me.lblFram48_3.Tag = "3"
        Me.lblFram56_3.Image = CType(resources.GetObject("lblFram56_3.Image"), System.Drawing.Image)
        Me.lblFram56_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram56_3.Location = New System.Drawing.Point(207, 66)
        Me.lblFram56_3.Name = "lblFram56_3"
        Me.lblFram56_3.Size = New System.Drawing.Size(37, 58)
        Me.lblFram56_3.TabIndex = 81
        Me.lblFram56_3.Tag = "3"
        Me.lblFram32_3.Image = CType(resources.GetObject("lblFram32_3.Image"), System.Drawing.Image)
        Me.lblFram32_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram32_3.Location = New System.Drawing.Point(33, 89)
        Me.lblFram32_3.Name = "lblFram32_3"
        Me.lblFram32_3.Size = New System.Drawing.Size(37, 35)
        Me.lblFram32_3.TabIndex = 80
        Me.lblFram32_3.Tag = "3"
        Me.lblFram64_3.Image = CType(resources.GetObject("lblFram64_3.Image"), System.Drawing.Image)
        Me.lblFram64_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram64_3.Location = New System.Drawing.Point(33, 182)
        Me.lblFram64_3.Name = "lblFram64_3"
        Me.lblFram64_3.Size = New System.Drawing.Size(37, 66)
        Me.lblFram64_3.TabIndex = 79
        Me.lblFram64_3.Tag = "3"
        Me.lblFram72_3.Image = CType(resources.GetObject("lblFram72_3.Image"), System.Drawing.Image)
        Me.lblFram72_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram72_3.Location = New System.Drawing.Point(91, 174)
        Me.lblFram72_3.Name = "lblFram72_3"
        Me.lblFram72_3.Size = New System.Drawing.Size(37, 74)
        Me.lblFram72_3.TabIndex = 78
        Me.lblFram72_3.Tag = "3"
        Me.lblFram80_3.Image = CType(resources.GetObject("lblFram80_3.Image"), System.Drawing.Image)
        Me.lblFram80_3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram80_3.Location = New System.Drawing.Point(149, 167)
        Me.lblFram80_3.Name = "lblFram80_3"
        Me.lblFram80_3.Size = New System.Drawing.Size(37, 81)
        Me.lblFram80_3.TabIndex = 77
        Me.lblFram80_3.Tag = "3"
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label107.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(144, 248)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label107.Size = New System.Drawing.Size(55, 14)
        Me.Label107.TabIndex = 76
        Me.Label107.Text = "80"" Panel "
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label108.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(84, 248)
        Me.Label108.Name = "Label108"
        Me.Label108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label108.Size = New System.Drawing.Size(55, 14)
        Me.Label108.TabIndex = 75
        Me.Label108.Text = "72"" Panel "
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label109.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label109.Location = New System.Drawing.Point(24, 248)
        Me.Label109.Name = "Label109"
        Me.Label109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label109.Size = New System.Drawing.Size(52, 14)
        Me.Label109.TabIndex = 74
        Me.Label109.Text = "64"" Panel"
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(84, 124)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(55, 14)
        Me.Label110.TabIndex = 73
        Me.Label110.Text = "40"" Panel "
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(144, 124)
        Me.Label111.Name = "Label111"
        Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label111.Size = New System.Drawing.Size(52, 14)
        Me.Label111.TabIndex = 72
        Me.Label111.Text = "48"" Panel"
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label112.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Location = New System.Drawing.Point(201, 124)
        Me.Label112.Name = "Label112"
        Me.Label112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label112.Size = New System.Drawing.Size(55, 14)
        Me.Label112.TabIndex = 71
        Me.Label112.Text = "56"" Panel "
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label113.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Location = New System.Drawing.Point(24, 124)
        Me.Label113.Name = "Label113"
        Me.Label113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label113.Size = New System.Drawing.Size(55, 14)
        Me.Label113.TabIndex = 70
        Me.Label113.Text = "32"" Panel "
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage10.Controls.Add(Me.lblFram40_4)
        Me.TabPage10.Controls.Add(Me.lblFram48_4)
        Me.TabPage10.Controls.Add(Me.lblFram56_4)
        Me.TabPage10.Controls.Add(Me.lblFram32_4)
        Me.TabPage10.Controls.Add(Me.lblFram64_4)
        Me.TabPage10.Controls.Add(Me.lblFram72_4)
        Me.TabPage10.Controls.Add(Me.lblFram80_4)
        Me.TabPage10.Controls.Add(Me.Label12)
        Me.TabPage10.Controls.Add(Me.Label29)
        Me.TabPage10.Controls.Add(Me.Label30)
        Me.TabPage10.Controls.Add(Me.Label55)
        Me.TabPage10.Controls.Add(Me.Label56)
        Me.TabPage10.Controls.Add(Me.Label59)
        Me.TabPage10.Controls.Add(Me.Label81)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(283, 331)
        Me.TabPage10.TabIndex = 4
        Me.TabPage10.Text = "Laminate"
        Me.lblFram40_4.Image = CType(resources.GetObject("lblFram40_4.Image"), System.Drawing.Image)
        Me.lblFram40_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram40_4.Location = New System.Drawing.Point(91, 83)
        Me.lblFram40_4.Name = "lblFram40_4"
        Me.lblFram40_4.Size = New System.Drawing.Size(37, 41)
        Me.lblFram40_4.TabIndex = 111
        Me.lblFram40_4.Tag = "4"
        Me.lblFram48_4.Image = CType(resources.GetObject("lblFram48_4.Image"), System.Drawing.Image)
        Me.lblFram48_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram48_4.Location = New System.Drawing.Point(149, 74)
        Me.lblFram48_4.Name = "lblFram48_4"
        Me.lblFram48_4.Size = New System.Drawing.Size(37, 50)
        Me.lblFram48_4.TabIndex = 110
        Me.lblFram48_4.Tag = "4"
        Me.lblFram56_4.BackColor = System.Drawing.Color.Transparent
        Me.lblFram56_4.Image = CType(resources.GetObject("lblFram56_4.Image"), System.Drawing.Image)
        Me.lblFram56_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram56_4.Location = New System.Drawing.Point(207, 66)
        Me.lblFram56_4.Name = "lblFram56_4"
        Me.lblFram56_4.Size = New System.Drawing.Size(37, 58)
        Me.lblFram56_4.TabIndex = 109
        Me.lblFram56_4.Tag = "4"
        Me.lblFram32_4.BackColor = System.Drawing.Color.Transparent
        Me.lblFram32_4.Image = CType(resources.GetObject("lblFram32_4.Image"), System.Drawing.Image)
        Me.lblFram32_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram32_4.Location = New System.Drawing.Point(33, 89)
        Me.lblFram32_4.Name = "lblFram32_4"
        Me.lblFram32_4.Size = New System.Drawing.Size(37, 35)
        Me.lblFram32_4.TabIndex = 108
        Me.lblFram32_4.Tag = "4"
        Me.lblFram64_4.Image = CType(resources.GetObject("lblFram64_4.Image"), System.Drawing.Image)
        Me.lblFram64_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram64_4.Location = New System.Drawing.Point(33, 182)
        Me.lblFram64_4.Name = "lblFram64_4"
        Me.lblFram64_4.Size = New System.Drawing.Size(37, 66)
        Me.lblFram64_4.TabIndex = 107
        Me.lblFram64_4.Tag = "4"
        Me.lblFram72_4.Image = CType(resources.GetObject("lblFram72_4.Image"), System.Drawing.Image)
        Me.lblFram72_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram72_4.Location = New System.Drawing.Point(91, 174)
        Me.lblFram72_4.Name = "lblFram72_4"
        Me.lblFram72_4.Size = New System.Drawing.Size(37, 74)
        Me.lblFram72_4.TabIndex = 106
        Me.lblFram72_4.Tag = "4"
        Me.lblFram80_4.Image = CType(resources.GetObject("lblFram80_4.Image"), System.Drawing.Image)
        Me.lblFram80_4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFram80_4.Location = New System.Drawing.Point(149, 167)
        Me.lblFram80_4.Name = "lblFram80_4"
        Me.lblFram80_4.Size = New System.Drawing.Size(37, 81)
        Me.lblFram80_4.TabIndex = 105
        Me.lblFram80_4.Tag = "4"
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(144, 248)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(55, 14)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "80"" Panel "
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(84, 248)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(55, 14)
        Me.Label29.TabIndex = 103
        Me.Label29.Text = "72"" Panel "
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(24, 248)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(52, 14)
        Me.Label30.TabIndex = 102
        Me.Label30.Text = "64"" Panel"
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(84, 124)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(55, 14)
        Me.Label55.TabIndex = 101
        Me.Label55.Text = "40"" Panel "
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(144, 124)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(52, 14)
        Me.Label56.TabIndex = 100
        Me.Label56.Text = "48"" Panel"
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(201, 124)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(55, 14)
        Me.Label59.TabIndex = 99
        Me.Label59.Text = "56"" Panel "
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(24, 124)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(55, 14)
        Me.Label81.TabIndex = 98
        Me.Label81.Text = "32"" Panel "
        Me.Tab_Page_4.Controls.Add(Me.TabPage9)
        Me.Tab_Page_4.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_4.Name = "Tab_Page_4"
        Me.Tab_Page_4.Padding = New System.Drawing.Point(78, 3)
        Me.Tab_Page_4.SelectedIndex = 0
        Me.Tab_Page_4.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_4.TabIndex = 36
        Me.Tab_Page_4.TabStop = False
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage9.Controls.Add(Me.Ex_Markerboard_4)
        Me.TabPage9.Controls.Add(Me.Ex_Markerboard_3)
        Me.TabPage9.Controls.Add(Me.Label5)
        Me.TabPage9.Controls.Add(Me.Label6)
        Me.TabPage9.Controls.Add(Me.Ex_Markerboard_2)
        Me.TabPage9.Controls.Add(Me.Ex_Markerboard_1)
        Me.TabPage9.Controls.Add(Me.Label13)
        Me.TabPage9.Controls.Add(Me.Label22)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(283, 331)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Markerboard Upper Inserts"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.Ex_Markerboard_4.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Markerboard_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Markerboard_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Markerboard_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Markerboard_4.Image = CType(resources.GetObject("Ex_Markerboard_4.Image"), System.Drawing.Image)
        Me.Ex_Markerboard_4.Location = New System.Drawing.Point(156, 144)
        Me.Ex_Markerboard_4.Name = "Ex_Markerboard_4"
        Me.Ex_Markerboard_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Markerboard_4.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Markerboard_4.TabIndex = 276
        Me.Ex_Markerboard_3.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Markerboard_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Markerboard_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Markerboard_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Markerboard_3.Image = CType(resources.GetObject("Ex_Markerboard_3.Image"), System.Drawing.Image)
        Me.Ex_Markerboard_3.Location = New System.Drawing.Point(156, 70)
        Me.Ex_Markerboard_3.Name = "Ex_Markerboard_3"
        Me.Ex_Markerboard_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Markerboard_3.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Markerboard_3.TabIndex = 275
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(163, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 14)
        Me.Label5.TabIndex = 274
        Me.Label5.Text = "32"" Tile,  No Tray"
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(163, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 14)
        Me.Label6.TabIndex = 273
        Me.Label6.Text = "16"" Tile,  No Tray"
        Me.Ex_Markerboard_2.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Markerboard_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Markerboard_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Markerboard_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Markerboard_2.Image = CType(resources.GetObject("Ex_Markerboard_2.Image"), System.Drawing.Image)
        Me.Ex_Markerboard_2.Location = New System.Drawing.Point(18, 143)
        Me.Ex_Markerboard_2.Name = "Ex_Markerboard_2"
        Me.Ex_Markerboard_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Markerboard_2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Markerboard_2.TabIndex = 272
        Me.Ex_Markerboard_1.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Markerboard_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Markerboard_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Markerboard_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Markerboard_1.Image = CType(resources.GetObject("Ex_Markerboard_1.Image"), System.Drawing.Image)
        Me.Ex_Markerboard_1.Location = New System.Drawing.Point(18, 69)
        Me.Ex_Markerboard_1.Name = "Ex_Markerboard_1"
        Me.Ex_Markerboard_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Markerboard_1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Markerboard_1.TabIndex = 271
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(18, 203)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(97, 14)
        Me.Label13.TabIndex = 270
        Me.Label13.Text = "32"" Tile,  With Tray"
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(20, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(97, 14)
        Me.Label22.TabIndex = 269
        Me.Label22.Text = "16"" Tile,  With Tray"
        Me.Tab_Page_9.Controls.Add(Me.TabPage19)
        Me.Tab_Page_9.Controls.Add(Me.TabPage20)
        Me.Tab_Page_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page_9.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_9.Name = "Tab_Page_9"
        Me.Tab_Page_9.Padding = New System.Drawing.Point(25, 3)
        Me.Tab_Page_9.SelectedIndex = 0
        Me.Tab_Page_9.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_9.TabIndex = 41
        Me.Tab_Page_9.TabStop = False
        Me.TabPage19.AutoScroll = True
        Me.TabPage19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage19.Controls.Add(Me.Ex_Special_10)
        Me.TabPage19.Controls.Add(Me.Ex_Special_9)
        Me.TabPage19.Controls.Add(Me.Ex_Special_8)
        Me.TabPage19.Controls.Add(Me.Ex_Special_7)
        Me.TabPage19.Controls.Add(Me.Ex_Special_6)
        Me.TabPage19.Controls.Add(Me.Ex_Special_5)
        Me.TabPage19.Controls.Add(Me._lblComm_73)
        Me.TabPage19.Controls.Add(Me._lblComm_74)
        Me.TabPage19.Controls.Add(Me._lblComm_75)
        Me.TabPage19.Controls.Add(Me._lblComm_76)
        Me.TabPage19.Controls.Add(Me._lblComm_77)
        Me.TabPage19.Controls.Add(Me._lblComm_78)
        Me.TabPage19.Controls.Add(Me.Ex_Special_4)
        Me.TabPage19.Controls.Add(Me.Ex_Special_3)
        Me.TabPage19.Controls.Add(Me._lblComm_46)
        Me.TabPage19.Controls.Add(Me._lblComm_47)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(283, 331)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Special Base Insert"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.Ex_Special_10.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Special_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Special_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Special_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Special_10.Image = CType(resources.GetObject("Ex_Special_10.Image"), System.Drawing.Image)
        Me.Ex_Special_10.Location = New System.Drawing.Point(360, 133)
        Me.Ex_Special_10.Name = "Ex_Special_10"
        Me.Ex_Special_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Special_10.Size = New System.Drawing.Size(100, 150)
        Me.Ex_Special_10.TabIndex = 274
        Me.Ex_Special_9.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Special_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Special_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Special_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Special_9.Image = CType(resources.GetObject("Ex_Special_9.Image"), System.Drawing.Image)
        Me.Ex_Special_9.Location = New System.Drawing.Point(246, 148)
        Me.Ex_Special_9.Name = "Ex_Special_9"
        Me.Ex_Special_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Special_9.Size = New System.Drawing.Size(100, 135)
        Me.Ex_Special_9.TabIndex = 273
        Me.Ex_Special_8.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Special_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Special_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Special_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Special_8.Image = CType(resources.GetObject("Ex_Special_8.Image"), System.Drawing.Image)
        Me.Ex_Special_8.Location = New System.Drawing.Point(246, 10)
        Me.Ex_Special_8.Name = "Ex_Special_8"
        Me.Ex_Special_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Special_8.Size = New System.Drawing.Size(100, 120)
        Me.Ex_Special_8.TabIndex = 272
        Me.Ex_Special_7.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Special_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Special_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Special_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Special_7.Image = CType(resources.GetObject("Ex_Special_7.Image"), System.Drawing.Image)
        Me.Ex_Special_7.Location = New System.Drawing.Point(132, 178)
        Me.Ex_Special_7.Name = "Ex_Special_7"
        Me.Ex_Special_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Special_7.Size = New System.Drawing.Size(100, 105)
        Me.Ex_Special_7.TabIndex = 271
        Me.Ex_Special_6.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Special_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Special_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region
End Class
