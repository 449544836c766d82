' Stand-in for the Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' serves. Each control is a thin subclass of the Windows Forms control it looks like, with only the
' members the program uses; the toolkit's palettes and drawing are not rebuilt.

''' <summary>
''' The Values of a Krypton control: its Text is the control's own Text.
''' </summary>
Public Class ControlValues

    Private ReadOnly Owner As Control

    Public Sub New(ByVal Owner As Control)
        Me.Owner = Owner
    End Sub

    Public Property Text() As String
        Get
            Return Owner.Text
        End Get
        Set(ByVal value As String)
            Owner.Text = value
        End Set
    End Property

End Class

Public Enum LabelStyle
    NormalControl
    BoldControl
End Enum

Public Class KryptonTextBox
    Inherits TextBox
End Class

''' <summary>
''' Sizes itself to its text, as the toolkit's labels do.
''' </summary>
Public Class KryptonLabel
    Inherits Label

    Private Style As LabelStyle = LabelStyle.NormalControl

    Public Sub New()
        AutoSize = True
    End Sub

    Public ReadOnly Property Values() As ControlValues
        Get
            Return New ControlValues(Me)
        End Get
    End Property

    Public Property LabelStyle() As LabelStyle
        Get
            Return Style
        End Get
        Set(ByVal value As LabelStyle)
            Style = value
            Font = New Font(Font, If(value = LabelStyle.BoldControl, FontStyle.Bold, FontStyle.Regular))
        End Set
    End Property

End Class

Public Class KryptonWrapLabel
    Inherits Label
End Class

''' <summary>
''' A label drawn as a link that raises LinkClicked when clicked, as the toolkit's link label does.
''' </summary>
Public Class KryptonLinkLabel
    Inherits KryptonLabel

    Public Event LinkClicked As EventHandler

    Public Sub New()
        ForeColor = Color.Blue
        Cursor = Cursors.Hand
        Font = New Font(Font, FontStyle.Underline)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        RaiseEvent LinkClicked(Me, e)
    End Sub

End Class

Public Class KryptonButton
    Inherits Button

    Public ReadOnly Property Values() As ControlValues
        Get
            Return New ControlValues(Me)
        End Get
    End Property

End Class

Public Class KryptonRadioButton
    Inherits RadioButton

    Public ReadOnly Property Values() As ControlValues
        Get
            Return New ControlValues(Me)
        End Get
    End Property

End Class

Public Class KryptonComboBox
    Inherits ComboBox
    Implements System.ComponentModel.ISupportInitialize

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

End Class

Public Class KryptonDataGridView
    Inherits DataGridView
End Class

Public Class KryptonRichTextBox
    Inherits RichTextBox
End Class
