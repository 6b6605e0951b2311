' A stand-in for the DevExpress WinForms suite, which no registry here serves.
' Skins are a renderer's work and are not rebuilt: this look only names the skin, and paints the suite's
' controls dark, the buttons with light text, while the skin's name holds "Dark", in the system's colours otherwise.
' The form and pages keep the system's text colour: Windows Forms hands it on to the plain lap lists,
' whose Silver back wants dark text.
Imports System.ComponentModel

Namespace Global.DevExpress.LookAndFeel

    ''' <summary>The look of the whole program.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel

        Public Property SkinName As String

        Public Sub SetSkinStyle(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub

        Friend Sub Paint(ByVal control As Control, ByVal withText As Boolean)
            If SkinName IsNot Nothing AndAlso SkinName.Contains("Dark") Then
                control.BackColor = Color.FromArgb(45, 45, 48)
                If withText Then control.ForeColor = Color.Gainsboro
            Else
                control.ResetBackColor()
                control.ResetForeColor()
            End If
        End Sub
    End Class

    ''' <summary>A component whose LookAndFeel is the program's default look.</summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace
