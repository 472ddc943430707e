<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_pantalla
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelPrincipal = New System.Windows.Forms.FlowLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.mensajes = New MarqueControl.Controls.Marquee
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.playercontrol = New AxWMPLib.AxWindowsMediaPlayer
        Me.panelTV = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PanelTickets = New System.Windows.Forms.FlowLayoutPanel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.timerTickets = New System.Windows.Forms.Timer(Me.components)
        Me.PanelPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Controls.Add(Me.PictureBox1)
        Me.PanelPrincipal.Controls.Add(Me.mensajes)
        Me.PanelPrincipal.Controls.Add(Me.PictureBox2)
        Me.PanelPrincipal.Controls.Add(Me.playercontrol)
        Me.PanelPrincipal.Controls.Add(Me.panelTV)
        Me.PanelPrincipal.Controls.Add(Me.PictureBox3)
        Me.PanelPrincipal.Controls.Add(Me.PanelTickets)
        Me.PanelPrincipal.Controls.Add(Me.PictureBox4)
        Me.PanelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrincipal.Name = "PanelPrincipal"
        '
        'PictureBox1
        '
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'mensajes
        '
        Me.mensajes.Margin = New System.Windows.Forms.Padding(0)
        Me.mensajes.Name = "mensajes"
        '
        'PictureBox2
        '
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'playercontrol
        '
        Me.playercontrol.Margin = New System.Windows.Forms.Padding(0)
        Me.playercontrol.Name = "playercontrol"
        '
        'panelTV
        '
        Me.panelTV.BackColor = System.Drawing.Color.Black
        Me.panelTV.Margin = New System.Windows.Forms.Padding(0)
        Me.panelTV.Name = "panelTV"
        Me.panelTV.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'PanelTickets
        '
        Me.PanelTickets.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelTickets.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTickets.Name = "PanelTickets"
        Me.PanelTickets.WrapContents = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'timerTickets
        '
        Me.timerTickets.Interval = 5000
        '
        'p_pantalla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "p_pantalla"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FilaVirtual videos"
        Me.PanelPrincipal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelPrincipal As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents mensajes As MarqueControl.Controls.Marquee
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents playercontrol As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents panelTV As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelTickets As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents timerTickets As System.Windows.Forms.Timer
End Class
