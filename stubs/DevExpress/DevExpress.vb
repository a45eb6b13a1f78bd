' Stand-in for the DevExpress controls that the designers use (no DevExpress package is served
' here): a SimpleButton that is a Button and a GroupControl that is a container, with only the
' members the designers set. Appearance settings are applied to the control itself.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    ''' <summary>Which Appearance values apply to the control.</summary>
    Public Class AppearanceOptions
        Private ReadOnly owner As AppearanceObject
        Private _useBackColor, _useFont, _useForeColor As Boolean

        Friend Sub New(owner As AppearanceObject)
            Me.owner = owner
        End Sub

        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(value As Boolean)
                _useBackColor = value
                owner.Apply()
            End Set
        End Property

        Public Property UseFont As Boolean
            Get
                Return _useFont
            End Get
            Set(value As Boolean)
                _useFont = value
                owner.Apply()
            End Set
        End Property

        Public Property UseForeColor As Boolean
            Get
                Return _useForeColor
            End Get
            Set(value As Boolean)
                _useForeColor = value
                owner.Apply()
            End Set
        End Property
    End Class

    ''' <summary>Colours and font of a control, applied once their option is on.</summary>
    Public Class AppearanceObject
        Private ReadOnly control As Control
        Private _backColor, _foreColor As Color
        Private _font As Font

        Public Sub New(control As Control)
            Me.control = control
            Options = New AppearanceOptions(Me)
        End Sub

        Public ReadOnly Property Options As AppearanceOptions

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Apply()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Apply()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                Apply()
            End Set
        End Property

        Friend Sub Apply()
            If Options Is Nothing Then Return
            If Options.UseBackColor Then control.BackColor = _backColor
            If Options.UseForeColor Then control.ForeColor = _foreColor
            If Options.UseFont AndAlso _font IsNot Nothing Then control.Font = _font
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum
End Namespace

Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits Button

        Private _buttonStyle As BorderStyles

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Property ShowFocusRectangle As Utils.DefaultBoolean = Utils.DefaultBoolean.Default

        Public Property ButtonStyle As BorderStyles
            Get
                Return _buttonStyle
            End Get
            Set(value As BorderStyles)
                _buttonStyle = value
                FlatStyle = If(value = BorderStyles.Default, FlatStyle.Standard, FlatStyle.Flat)
                FlatAppearance.BorderSize = If(value = BorderStyles.NoBorder, 0, 1)
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRectangle <> Utils.DefaultBoolean.False AndAlso MyBase.ShowFocusCues
            End Get
        End Property
    End Class

    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Appearance = New Utils.AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Property ShowCaption As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
