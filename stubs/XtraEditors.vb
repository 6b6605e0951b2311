' A stand-in for the DevExpress WinForms suite, which no registry here serves:
' the form, button and appearance members that the program calls, on Windows Forms' own controls.
Imports DevExpress.LookAndFeel

Namespace Global.DevExpress.XtraEditors

    ''' <summary>A form whose Appearance.Font is its font where UseFont is set, coloured by the skin.</summary>
    Public Class XtraForm
        Inherits Form

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            UserLookAndFeel.Default.Paint(Me, False)
            MyBase.OnHandleCreated(e)
        End Sub
    End Class

    ''' <summary>A button whose Appearance.Font is its font where UseFont is set, coloured by the skin.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        ''' <summary>False keeps a click from taking the focus.</summary>
        Public Property AllowFocus As Boolean = True

        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_LBUTTONDOWN = &H201
            ' A button that can't be selected is not focused by the press; PerformClick still needs it selectable.
            Dim keepFocus = Not AllowFocus AndAlso m.Msg = WM_LBUTTONDOWN
            If keepFocus Then SetStyle(ControlStyles.Selectable, False)
            MyBase.WndProc(m)
            If keepFocus Then SetStyle(ControlStyles.Selectable, True)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            UserLookAndFeel.Default.Paint(Me, True)
            MyBase.OnHandleCreated(e)
        End Sub
    End Class

    ''' <summary>Gives its control Font once Options.UseFont is set.</summary>
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Private fontValue As Font

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
            Options = New AppearanceOptions(Me)
        End Sub

        Public ReadOnly Property Options As AppearanceOptions

        Public Property Font As Font
            Get
                Return fontValue
            End Get
            Set(ByVal value As Font)
                fontValue = value
                Apply()
            End Set
        End Property

        Friend Sub Apply()
            If Options.UseFont AndAlso fontValue IsNot Nothing Then owner.Font = fontValue
        End Sub
    End Class

    Public Class AppearanceOptions
        Private ReadOnly appearance As AppearanceObject
        Private useFontValue As Boolean

        Public Sub New(ByVal appearance As AppearanceObject)
            Me.appearance = appearance
        End Sub

        Public Property UseFont As Boolean
            Get
                Return useFontValue
            End Get
            Set(ByVal value As Boolean)
                useFontValue = value
                appearance.Apply()
            End Set
        End Property
    End Class

End Namespace
