' A stand-in for the DevExpress WinForms suite, which no registry here serves:
' the tab control and its pages, on Windows Forms' own TabControl and TabPage.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel

Namespace Global.DevExpress.XtraTab

    ''' <summary>Tabs in the order that TabPages.AddRange gives them.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>The shown page; a page not yet added is not selected.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>Layout waits until the designer's settings are all in.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    ''' <summary>A tab page coloured by the skin.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            UserLookAndFeel.Default.Paint(Me, False)
            MyBase.OnHandleCreated(e)
        End Sub
    End Class

End Namespace
