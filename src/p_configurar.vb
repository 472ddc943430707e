' Declares the controls and working fields of a Windows Forms configuration form whose visible
' parts include a channel selector, TV and video screen-mode radio buttons and TV play/stop
' picture boxes. Declaring the controls Friend WithEvents lets methods of this class handle their
' events through Handles clauses.
Imports System.Speech.Synthesis
Imports MarqueControl.Entity
Imports DirectX.Capture

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_configurar
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnConfigPredet As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown holds a Decimal kept between its Minimum and Maximum, so reading it as a
    ''' channel number needs a conversion.
    ''' </summary>
    Friend WithEvents TvCanal As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' When these two radio buttons share one container, checking either one unchecks the other.
    ''' </summary>
    Friend WithEvents ModoPantallaTV As System.Windows.Forms.RadioButton
    Friend WithEvents ModoPantallaVideo As System.Windows.Forms.RadioButton
    Friend WithEvents btnStopTV As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlayTV As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label

    'Variable de declaración
    ''' <summary>
    ''' Until a dialog result is stored here it holds DialogResult.None, the enum's zero value.
    ''' </summary>
    Dim res As Windows.Forms.DialogResult
    Dim s As System.Windows.Forms.Screen

    'DirectShow
    Dim CaptureResult As Integer

    Dim m As MenuItem

    ''' <summary>
    ''' Both fields hold Nothing until a source or filter object is assigned.
    ''' </summary>
    Dim xsource As DirectX.Capture.Source
    Dim xfilter As DirectX.Capture.Filter

End Class
