<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TesterInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TesterInfo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dfLbl = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CertDate = New System.Windows.Forms.Label()
        Me.Model = New System.Windows.Forms.Label()
        Me.Cert = New System.Windows.Forms.Label()
        Me.Manu = New System.Windows.Forms.Label()
        Me.Fluid = New System.Windows.Forms.Label()
        Me.TesterSN = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CertDue = New System.Windows.Forms.Label()
        Me.DWTlbl = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tick = New System.Windows.Forms.PictureBox()
        Me.cross = New System.Windows.Forms.PictureBox()
        Me.percSymbol = New System.Windows.Forms.Label()
        Me.driftUpDown = New System.Windows.Forms.NumericUpDown()
        Me.drifttxt = New System.Windows.Forms.LinkLabel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pmassLbl = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Uncert = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Mtarr = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PistModel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PistSN = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DistCoeff = New System.Windows.Forms.Label()
        Me.DesignGrav = New System.Windows.Forms.Label()
        Me.Azero = New System.Windows.Forms.Label()
        Me.Tcoeff = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RefLvl = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.WSGrid = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.wsSNlbl = New System.Windows.Forms.Label()
        Me.wsSNlbl2 = New System.Windows.Forms.Label()
        Me.wsNameLbl = New System.Windows.Forms.Label()
        Me.wsnLbl = New System.Windows.Forms.Label()
        Me.wsLbl = New System.Windows.Forms.Label()
        Me.cvrPnl = New System.Windows.Forms.Panel()
        Me.digTick = New System.Windows.Forms.PictureBox()
        Me.digCross = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.driftReadUpDwn = New System.Windows.Forms.NumericUpDown()
        Me.driftFSUpDwn = New System.Windows.Forms.NumericUpDown()
        Me.driftFloor = New System.Windows.Forms.Label()
        Me.driftRead = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.resLbl = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tcLbl = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tempLbl = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rngLbl = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.unitLbl = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.refLvlLbl = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.driftUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WSGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.cvrPnl.SuspendLayout()
        CType(Me.digTick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.digCross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.driftReadUpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.driftFSUpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackgroundImage = My.Resources.Resources.MenuBg3
        Me.OK_Button.Location = New System.Drawing.Point(810, 433)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Manufacturer:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Model:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Serial No:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(33, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Reference Level:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(43, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Design Gravity:"
        '
        'dfLbl
        '
        Me.dfLbl.BackColor = System.Drawing.Color.Transparent
        Me.dfLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dfLbl.Location = New System.Drawing.Point(3, 51)
        Me.dfLbl.Name = "dfLbl"
        Me.dfLbl.Size = New System.Drawing.Size(136, 17)
        Me.dfLbl.TabIndex = 1
        Me.dfLbl.Text = "Design Fluid:"
        Me.dfLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(3, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 17)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "NATA Certificate:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(3, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Certificate Date:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.DWTlbl)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(308, 161)
        Me.Panel1.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.1039!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.8961!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CertDate, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Model, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Cert, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Manu, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Fluid, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TesterSN, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dfLbl, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CertDue, 1, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28816!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(308, 134)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'CertDate
        '
        Me.CertDate.AutoSize = True
        Me.CertDate.BackColor = System.Drawing.Color.Transparent
        Me.CertDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CertDate.Location = New System.Drawing.Point(145, 85)
        Me.CertDate.Name = "CertDate"
        Me.CertDate.Size = New System.Drawing.Size(160, 17)
        Me.CertDate.TabIndex = 8
        Me.CertDate.Text = "-"
        Me.CertDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Model
        '
        Me.Model.AutoSize = True
        Me.Model.BackColor = System.Drawing.Color.Transparent
        Me.Model.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Model.Location = New System.Drawing.Point(145, 17)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(160, 17)
        Me.Model.TabIndex = 10
        Me.Model.Text = "-"
        Me.Model.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cert
        '
        Me.Cert.AutoSize = True
        Me.Cert.BackColor = System.Drawing.Color.Transparent
        Me.Cert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cert.Location = New System.Drawing.Point(145, 68)
        Me.Cert.Name = "Cert"
        Me.Cert.Size = New System.Drawing.Size(160, 17)
        Me.Cert.TabIndex = 7
        Me.Cert.Text = "-"
        Me.Cert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Manu
        '
        Me.Manu.AutoSize = True
        Me.Manu.BackColor = System.Drawing.Color.Transparent
        Me.Manu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Manu.Location = New System.Drawing.Point(145, 0)
        Me.Manu.Name = "Manu"
        Me.Manu.Size = New System.Drawing.Size(160, 17)
        Me.Manu.TabIndex = 3
        Me.Manu.Text = "-"
        Me.Manu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fluid
        '
        Me.Fluid.AutoSize = True
        Me.Fluid.BackColor = System.Drawing.Color.Transparent
        Me.Fluid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fluid.Location = New System.Drawing.Point(145, 51)
        Me.Fluid.Name = "Fluid"
        Me.Fluid.Size = New System.Drawing.Size(160, 17)
        Me.Fluid.TabIndex = 5
        Me.Fluid.Text = "-"
        Me.Fluid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TesterSN
        '
        Me.TesterSN.AutoSize = True
        Me.TesterSN.BackColor = System.Drawing.Color.Transparent
        Me.TesterSN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TesterSN.Location = New System.Drawing.Point(145, 34)
        Me.TesterSN.Name = "TesterSN"
        Me.TesterSN.Size = New System.Drawing.Size(160, 17)
        Me.TesterSN.TabIndex = 4
        Me.TesterSN.Text = "-"
        Me.TesterSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(3, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 18)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Recal. Due:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CertDue
        '
        Me.CertDue.AutoSize = True
        Me.CertDue.BackColor = System.Drawing.Color.Transparent
        Me.CertDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CertDue.Location = New System.Drawing.Point(145, 102)
        Me.CertDue.Name = "CertDue"
        Me.CertDue.Size = New System.Drawing.Size(160, 18)
        Me.CertDue.TabIndex = 12
        Me.CertDue.Text = "-"
        Me.CertDue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DWTlbl
        '
        Me.DWTlbl.BackColor = System.Drawing.Color.Transparent
        Me.DWTlbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.DWTlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DWTlbl.Location = New System.Drawing.Point(0, 0)
        Me.DWTlbl.Name = "DWTlbl"
        Me.DWTlbl.Size = New System.Drawing.Size(308, 27)
        Me.DWTlbl.TabIndex = 2
        Me.DWTlbl.Text = "Dead Weight Tester"
        Me.DWTlbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.tick)
        Me.Panel2.Controls.Add(Me.cross)
        Me.Panel2.Controls.Add(Me.percSymbol)
        Me.Panel2.Controls.Add(Me.driftUpDown)
        Me.Panel2.Controls.Add(Me.drifttxt)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.pmassLbl)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Uncert)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Mtarr)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.PistModel)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.PistSN)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.DistCoeff)
        Me.Panel2.Controls.Add(Me.DesignGrav)
        Me.Panel2.Controls.Add(Me.Azero)
        Me.Panel2.Controls.Add(Me.Tcoeff)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.RefLvl)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Location = New System.Drawing.Point(12, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(308, 248)
        Me.Panel2.TabIndex = 3
        '
        'tick
        '
        Me.tick.BackColor = System.Drawing.Color.Transparent
        Me.tick.Image = My.Resources.Resources.tick
        Me.tick.Location = New System.Drawing.Point(210, 213)
        Me.tick.Name = "tick"
        Me.tick.Size = New System.Drawing.Size(19, 18)
        Me.tick.TabIndex = 31
        Me.tick.TabStop = False
        Me.tick.Visible = False
        '
        'cross
        '
        Me.cross.BackColor = System.Drawing.Color.Transparent
        Me.cross.Image = My.Resources.Resources.cross
        Me.cross.Location = New System.Drawing.Point(237, 213)
        Me.cross.Name = "cross"
        Me.cross.Size = New System.Drawing.Size(19, 18)
        Me.cross.TabIndex = 30
        Me.cross.TabStop = False
        Me.cross.Visible = False
        '
        'percSymbol
        '
        Me.percSymbol.AutoSize = True
        Me.percSymbol.BackColor = System.Drawing.Color.Transparent
        Me.percSymbol.Location = New System.Drawing.Point(186, 216)
        Me.percSymbol.Name = "percSymbol"
        Me.percSymbol.Size = New System.Drawing.Size(15, 13)
        Me.percSymbol.TabIndex = 29
        Me.percSymbol.Text = "%"
        Me.percSymbol.Visible = False
        '
        'driftUpDown
        '
        Me.driftUpDown.DecimalPlaces = 4
        Me.driftUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.driftUpDown.Location = New System.Drawing.Point(128, 212)
        Me.driftUpDown.Name = "driftUpDown"
        Me.driftUpDown.Size = New System.Drawing.Size(57, 20)
        Me.driftUpDown.TabIndex = 28
        Me.driftUpDown.Visible = False
        '
        'drifttxt
        '
        Me.drifttxt.BackColor = System.Drawing.Color.Transparent
        Me.drifttxt.Location = New System.Drawing.Point(128, 214)
        Me.drifttxt.Name = "drifttxt"
        Me.drifttxt.Size = New System.Drawing.Size(165, 17)
        Me.drifttxt.TabIndex = 27
        Me.drifttxt.TabStop = True
        Me.drifttxt.Text = "-"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(41, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Drift Allowance:"
        '
        'pmassLbl
        '
        Me.pmassLbl.AutoSize = True
        Me.pmassLbl.BackColor = System.Drawing.Color.Transparent
        Me.pmassLbl.Location = New System.Drawing.Point(128, 124)
        Me.pmassLbl.Name = "pmassLbl"
        Me.pmassLbl.Size = New System.Drawing.Size(10, 13)
        Me.pmassLbl.TabIndex = 24
        Me.pmassLbl.Text = "-"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(87, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Mass:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Uncert
        '
        Me.Uncert.AutoSize = True
        Me.Uncert.BackColor = System.Drawing.Color.Transparent
        Me.Uncert.Location = New System.Drawing.Point(128, 196)
        Me.Uncert.Name = "Uncert"
        Me.Uncert.Size = New System.Drawing.Size(10, 13)
        Me.Uncert.TabIndex = 22
        Me.Uncert.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(11, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Reported Uncertainty:"
        '
        'Mtarr
        '
        Me.Mtarr.AutoSize = True
        Me.Mtarr.BackColor = System.Drawing.Color.Transparent
        Me.Mtarr.Location = New System.Drawing.Point(128, 142)
        Me.Mtarr.Name = "Mtarr"
        Me.Mtarr.Size = New System.Drawing.Size(10, 13)
        Me.Mtarr.TabIndex = 20
        Me.Mtarr.Text = "-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(97, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Me:"
        '
        'PistModel
        '
        Me.PistModel.AutoSize = True
        Me.PistModel.BackColor = System.Drawing.Color.Transparent
        Me.PistModel.Location = New System.Drawing.Point(128, 34)
        Me.PistModel.Name = "PistModel"
        Me.PistModel.Size = New System.Drawing.Size(10, 13)
        Me.PistModel.TabIndex = 18
        Me.PistModel.Text = "-"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(83, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Model:"
        '
        'PistSN
        '
        Me.PistSN.AutoSize = True
        Me.PistSN.BackColor = System.Drawing.Color.Transparent
        Me.PistSN.Location = New System.Drawing.Point(128, 52)
        Me.PistSN.Name = "PistSN"
        Me.PistSN.Size = New System.Drawing.Size(10, 13)
        Me.PistSN.TabIndex = 16
        Me.PistSN.Text = "-"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(69, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Serial No:"
        '
        'DistCoeff
        '
        Me.DistCoeff.AutoSize = True
        Me.DistCoeff.BackColor = System.Drawing.Color.Transparent
        Me.DistCoeff.Location = New System.Drawing.Point(128, 178)
        Me.DistCoeff.Name = "DistCoeff"
        Me.DistCoeff.Size = New System.Drawing.Size(10, 13)
        Me.DistCoeff.TabIndex = 14
        Me.DistCoeff.Text = "-"
        '
        'DesignGrav
        '
        Me.DesignGrav.AutoSize = True
        Me.DesignGrav.BackColor = System.Drawing.Color.Transparent
        Me.DesignGrav.Location = New System.Drawing.Point(128, 88)
        Me.DesignGrav.Name = "DesignGrav"
        Me.DesignGrav.Size = New System.Drawing.Size(10, 13)
        Me.DesignGrav.TabIndex = 13
        Me.DesignGrav.Text = "-"
        '
        'Azero
        '
        Me.Azero.AutoSize = True
        Me.Azero.BackColor = System.Drawing.Color.Transparent
        Me.Azero.Location = New System.Drawing.Point(128, 106)
        Me.Azero.Name = "Azero"
        Me.Azero.Size = New System.Drawing.Size(10, 13)
        Me.Azero.TabIndex = 12
        Me.Azero.Text = "-"
        '
        'Tcoeff
        '
        Me.Tcoeff.AutoSize = True
        Me.Tcoeff.BackColor = System.Drawing.Color.Transparent
        Me.Tcoeff.Location = New System.Drawing.Point(128, 159)
        Me.Tcoeff.Name = "Tcoeff"
        Me.Tcoeff.Size = New System.Drawing.Size(10, 13)
        Me.Tcoeff.TabIndex = 11
        Me.Tcoeff.Text = "-"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(308, 20)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Piston"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefLvl
        '
        Me.RefLvl.AutoSize = True
        Me.RefLvl.BackColor = System.Drawing.Color.Transparent
        Me.RefLvl.Location = New System.Drawing.Point(128, 70)
        Me.RefLvl.Name = "RefLvl"
        Me.RefLvl.Size = New System.Drawing.Size(10, 13)
        Me.RefLvl.TabIndex = 9
        Me.RefLvl.Text = "-"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(40, 178)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Distortion Coeff:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(24, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Temperature Coeff:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(75, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Area (0):"
        '
        'WSGrid
        '
        Me.WSGrid.AllowUserToAddRows = False
        Me.WSGrid.AllowUserToDeleteRows = False
        Me.WSGrid.AllowUserToResizeRows = False
        Me.WSGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.WSGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.WSGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.WSGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.WSGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.WSGrid.EnableHeadersVisualStyles = False
        Me.WSGrid.GridColor = System.Drawing.Color.Silver
        Me.WSGrid.Location = New System.Drawing.Point(0, 47)
        Me.WSGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.WSGrid.Name = "WSGrid"
        Me.WSGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WSGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.WSGrid.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.WSGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.WSGrid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.WSGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.WSGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.WSGrid.Size = New System.Drawing.Size(571, 367)
        Me.WSGrid.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.wsSNlbl)
        Me.Panel3.Controls.Add(Me.wsSNlbl2)
        Me.Panel3.Controls.Add(Me.wsNameLbl)
        Me.Panel3.Controls.Add(Me.wsnLbl)
        Me.Panel3.Controls.Add(Me.wsLbl)
        Me.Panel3.Controls.Add(Me.WSGrid)
        Me.Panel3.Location = New System.Drawing.Point(328, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(571, 414)
        Me.Panel3.TabIndex = 5
        '
        'wsSNlbl
        '
        Me.wsSNlbl.AutoSize = True
        Me.wsSNlbl.BackColor = System.Drawing.Color.Transparent
        Me.wsSNlbl.Location = New System.Drawing.Point(343, 30)
        Me.wsSNlbl.Name = "wsSNlbl"
        Me.wsSNlbl.Size = New System.Drawing.Size(10, 13)
        Me.wsSNlbl.TabIndex = 27
        Me.wsSNlbl.Text = "-"
        '
        'wsSNlbl2
        '
        Me.wsSNlbl2.AutoSize = True
        Me.wsSNlbl2.Location = New System.Drawing.Point(284, 30)
        Me.wsSNlbl2.Name = "wsSNlbl2"
        Me.wsSNlbl2.Size = New System.Drawing.Size(53, 13)
        Me.wsSNlbl2.TabIndex = 26
        Me.wsSNlbl2.Text = "Serial No:"
        '
        'wsNameLbl
        '
        Me.wsNameLbl.AutoSize = True
        Me.wsNameLbl.BackColor = System.Drawing.Color.Transparent
        Me.wsNameLbl.Location = New System.Drawing.Point(103, 30)
        Me.wsNameLbl.Name = "wsNameLbl"
        Me.wsNameLbl.Size = New System.Drawing.Size(10, 13)
        Me.wsNameLbl.TabIndex = 25
        Me.wsNameLbl.Text = "-"
        '
        'wsnLbl
        '
        Me.wsnLbl.AutoSize = True
        Me.wsnLbl.Location = New System.Drawing.Point(3, 30)
        Me.wsnLbl.Name = "wsnLbl"
        Me.wsnLbl.Size = New System.Drawing.Size(94, 13)
        Me.wsnLbl.TabIndex = 5
        Me.wsnLbl.Text = "Weight Set Name:"
        '
        'wsLbl
        '
        Me.wsLbl.BackColor = System.Drawing.Color.Transparent
        Me.wsLbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.wsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wsLbl.Location = New System.Drawing.Point(0, 0)
        Me.wsLbl.Name = "wsLbl"
        Me.wsLbl.Size = New System.Drawing.Size(571, 20)
        Me.wsLbl.TabIndex = 4
        Me.wsLbl.Text = "Weight Set"
        Me.wsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cvrPnl
        '
        Me.cvrPnl.BackgroundImage = CType(resources.GetObject("cvrPnl.BackgroundImage"), System.Drawing.Image)
        Me.cvrPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cvrPnl.Controls.Add(Me.digTick)
        Me.cvrPnl.Controls.Add(Me.digCross)
        Me.cvrPnl.Controls.Add(Me.LinkLabel1)
        Me.cvrPnl.Controls.Add(Me.Label30)
        Me.cvrPnl.Controls.Add(Me.Label29)
        Me.cvrPnl.Controls.Add(Me.Label27)
        Me.cvrPnl.Controls.Add(Me.Label25)
        Me.cvrPnl.Controls.Add(Me.driftReadUpDwn)
        Me.cvrPnl.Controls.Add(Me.driftFSUpDwn)
        Me.cvrPnl.Controls.Add(Me.driftFloor)
        Me.cvrPnl.Controls.Add(Me.driftRead)
        Me.cvrPnl.Controls.Add(Me.Label20)
        Me.cvrPnl.Controls.Add(Me.resLbl)
        Me.cvrPnl.Controls.Add(Me.Label14)
        Me.cvrPnl.Controls.Add(Me.tcLbl)
        Me.cvrPnl.Controls.Add(Me.Label28)
        Me.cvrPnl.Controls.Add(Me.tempLbl)
        Me.cvrPnl.Controls.Add(Me.Label26)
        Me.cvrPnl.Controls.Add(Me.Label24)
        Me.cvrPnl.Controls.Add(Me.rngLbl)
        Me.cvrPnl.Controls.Add(Me.Label8)
        Me.cvrPnl.Controls.Add(Me.unitLbl)
        Me.cvrPnl.Controls.Add(Me.Label16)
        Me.cvrPnl.Controls.Add(Me.refLvlLbl)
        Me.cvrPnl.Controls.Add(Me.Label23)
        Me.cvrPnl.Location = New System.Drawing.Point(323, 176)
        Me.cvrPnl.Name = "cvrPnl"
        Me.cvrPnl.Size = New System.Drawing.Size(308, 248)
        Me.cvrPnl.TabIndex = 32
        '
        'digTick
        '
        Me.digTick.BackColor = System.Drawing.Color.Transparent
        Me.digTick.Image = My.Resources.Resources.tick
        Me.digTick.Location = New System.Drawing.Point(157, 199)
        Me.digTick.Name = "digTick"
        Me.digTick.Size = New System.Drawing.Size(19, 18)
        Me.digTick.TabIndex = 35
        Me.digTick.TabStop = False
        Me.digTick.Visible = False
        '
        'digCross
        '
        Me.digCross.BackColor = System.Drawing.Color.Transparent
        Me.digCross.Image = My.Resources.Resources.cross
        Me.digCross.Location = New System.Drawing.Point(182, 199)
        Me.digCross.Name = "digCross"
        Me.digCross.Size = New System.Drawing.Size(19, 18)
        Me.digCross.TabIndex = 34
        Me.digCross.TabStop = False
        Me.digCross.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Location = New System.Drawing.Point(154, 199)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(49, 13)
        Me.LinkLabel1.TabIndex = 43
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "(change)"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(154, 183)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(102, 13)
        Me.Label30.TabIndex = 42
        Me.Label30.Text = "whichever is greater"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(137, 164)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "or"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(217, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "% of full scale"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(217, 145)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "% of reading"
        '
        'driftReadUpDwn
        '
        Me.driftReadUpDwn.DecimalPlaces = 4
        Me.driftReadUpDwn.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.driftReadUpDwn.Location = New System.Drawing.Point(160, 143)
        Me.driftReadUpDwn.Name = "driftReadUpDwn"
        Me.driftReadUpDwn.Size = New System.Drawing.Size(57, 20)
        Me.driftReadUpDwn.TabIndex = 33
        Me.driftReadUpDwn.Visible = False
        '
        'driftFSUpDwn
        '
        Me.driftFSUpDwn.DecimalPlaces = 4
        Me.driftFSUpDwn.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.driftFSUpDwn.Location = New System.Drawing.Point(160, 162)
        Me.driftFSUpDwn.Name = "driftFSUpDwn"
        Me.driftFSUpDwn.Size = New System.Drawing.Size(57, 20)
        Me.driftFSUpDwn.TabIndex = 38
        Me.driftFSUpDwn.Visible = False
        '
        'driftFloor
        '
        Me.driftFloor.AutoSize = True
        Me.driftFloor.BackColor = System.Drawing.Color.Transparent
        Me.driftFloor.Location = New System.Drawing.Point(159, 164)
        Me.driftFloor.Name = "driftFloor"
        Me.driftFloor.Size = New System.Drawing.Size(10, 13)
        Me.driftFloor.TabIndex = 37
        Me.driftFloor.Text = "-"
        '
        'driftRead
        '
        Me.driftRead.AutoSize = True
        Me.driftRead.BackColor = System.Drawing.Color.Transparent
        Me.driftRead.Location = New System.Drawing.Point(159, 145)
        Me.driftRead.Name = "driftRead"
        Me.driftRead.Size = New System.Drawing.Size(10, 13)
        Me.driftRead.TabIndex = 36
        Me.driftRead.Text = "-"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(72, 145)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "Drift Allowance:"
        '
        'resLbl
        '
        Me.resLbl.AutoSize = True
        Me.resLbl.BackColor = System.Drawing.Color.Transparent
        Me.resLbl.Location = New System.Drawing.Point(159, 73)
        Me.resLbl.Name = "resLbl"
        Me.resLbl.Size = New System.Drawing.Size(10, 13)
        Me.resLbl.TabIndex = 31
        Me.resLbl.Text = "-"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(93, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Resolution:"
        '
        'tcLbl
        '
        Me.tcLbl.AutoSize = True
        Me.tcLbl.BackColor = System.Drawing.Color.Transparent
        Me.tcLbl.Location = New System.Drawing.Point(159, 127)
        Me.tcLbl.Name = "tcLbl"
        Me.tcLbl.Size = New System.Drawing.Size(10, 13)
        Me.tcLbl.TabIndex = 29
        Me.tcLbl.Text = "-"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(28, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(125, 13)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "Temp. Uncertainty Coeff:"
        '
        'tempLbl
        '
        Me.tempLbl.AutoSize = True
        Me.tempLbl.BackColor = System.Drawing.Color.Transparent
        Me.tempLbl.Location = New System.Drawing.Point(159, 109)
        Me.tempLbl.Name = "tempLbl"
        Me.tempLbl.Size = New System.Drawing.Size(10, 13)
        Me.tempLbl.TabIndex = 27
        Me.tempLbl.Text = "-"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(33, 109)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Calibrated Temperature:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(308, 20)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "Range"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rngLbl
        '
        Me.rngLbl.AutoSize = True
        Me.rngLbl.BackColor = System.Drawing.Color.Transparent
        Me.rngLbl.Location = New System.Drawing.Point(159, 37)
        Me.rngLbl.Name = "rngLbl"
        Me.rngLbl.Size = New System.Drawing.Size(10, 13)
        Me.rngLbl.TabIndex = 24
        Me.rngLbl.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(111, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Range:"
        '
        'unitLbl
        '
        Me.unitLbl.AutoSize = True
        Me.unitLbl.BackColor = System.Drawing.Color.Transparent
        Me.unitLbl.Location = New System.Drawing.Point(159, 55)
        Me.unitLbl.Name = "unitLbl"
        Me.unitLbl.Size = New System.Drawing.Size(10, 13)
        Me.unitLbl.TabIndex = 22
        Me.unitLbl.Text = "-"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(87, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Default Unit:"
        '
        'refLvlLbl
        '
        Me.refLvlLbl.AutoSize = True
        Me.refLvlLbl.BackColor = System.Drawing.Color.Transparent
        Me.refLvlLbl.Location = New System.Drawing.Point(159, 91)
        Me.refLvlLbl.Name = "refLvlLbl"
        Me.refLvlLbl.Size = New System.Drawing.Size(10, 13)
        Me.refLvlLbl.TabIndex = 20
        Me.refLvlLbl.Text = "-"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(64, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "Reference Level:"
        '
        'TesterInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(911, 460)
        Me.Controls.Add(Me.cvrPnl)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TesterInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reference Information"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.tick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.driftUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WSGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.cvrPnl.ResumeLayout(False)
        Me.cvrPnl.PerformLayout()
        CType(Me.digTick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.digCross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.driftReadUpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.driftFSUpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dfLbl As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DWTlbl As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents WSGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents wsLbl As System.Windows.Forms.Label
    Friend WithEvents Manu As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.Label
    Friend WithEvents CertDate As System.Windows.Forms.Label
    Friend WithEvents Cert As System.Windows.Forms.Label
    Friend WithEvents Fluid As System.Windows.Forms.Label
    Friend WithEvents TesterSN As System.Windows.Forms.Label
    Friend WithEvents DistCoeff As System.Windows.Forms.Label
    Friend WithEvents DesignGrav As System.Windows.Forms.Label
    Friend WithEvents Azero As System.Windows.Forms.Label
    Friend WithEvents Tcoeff As System.Windows.Forms.Label
    Friend WithEvents RefLvl As System.Windows.Forms.Label
    Friend WithEvents PistSN As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PistModel As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Mtarr As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Uncert As System.Windows.Forms.Label
    Friend WithEvents pmassLbl As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents wsNameLbl As System.Windows.Forms.Label
    Friend WithEvents wsnLbl As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents drifttxt As System.Windows.Forms.LinkLabel
    Friend WithEvents driftUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents percSymbol As System.Windows.Forms.Label
    Friend WithEvents wsSNlbl As System.Windows.Forms.Label
    Friend WithEvents wsSNlbl2 As System.Windows.Forms.Label
    Friend WithEvents cross As System.Windows.Forms.PictureBox
    Friend WithEvents tick As System.Windows.Forms.PictureBox
    Friend WithEvents cvrPnl As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tcLbl As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tempLbl As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents rngLbl As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents unitLbl As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents refLvlLbl As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents resLbl As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CertDue As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents driftReadUpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents driftFSUpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents driftFloor As System.Windows.Forms.Label
    Friend WithEvents driftRead As System.Windows.Forms.Label
    Friend WithEvents digTick As System.Windows.Forms.PictureBox
    Friend WithEvents digCross As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
