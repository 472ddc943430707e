' Stand-in for the SQL_Connection_Dialog library, which no registry serves: a small dialog, with the
' Title as its caption, where the connection string is read and edited, and OK and Cancel buttons.
Imports System.Drawing
Imports System.Windows.Forms

Namespace SQL_Connection_Dialog
    Public Class SQL_Connection_Dialog
        Inherits Form

        Private ReadOnly cadena As New TextBox With {.Location = New Point(12, 12), .Width = 460, .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}

        Public Sub New()
            Dim aceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(316, 44)}
            Dim cancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(397, 44)}
            ClientSize = New Size(484, 78)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False
            AcceptButton = aceptar
            CancelButton = cancelar
            Controls.AddRange(New Control() {cadena, aceptar, cancelar})
        End Sub

        Public Property ConnectionString As String
            Get
                Return cadena.Text
            End Get
            Set(value As String)
                cadena.Text = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class
End Namespace
