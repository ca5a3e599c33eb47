' Stand-in for Infragistics' WinForms suite (commercial, not served here): appearances, the shared
' enums and the group box, on plain WinForms.
Namespace Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
    End Enum

    ''' <summary>
    ''' Only five gradient styles and two gradient alignments are defined in this stub.
    ''' Infragistics' GradientStyle also has values such as BackwardDiagonal and Circular, and its
    ''' GradientAlignment has values such as Client and Form.
    ''' </summary>
    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
        ForwardDiagonal
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        EllipsisCharacter
        EllipsisWord
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    ''' <summary>
    ''' The look of a part of a control; Empty colours and Default values leave the control's own.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextTrimming As TextTrimming

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property

        Public Sub Reset()
            BackColor = Color.Empty
            BackColor2 = Color.Empty
            BorderColor = Color.Empty
            ForeColor = Color.Empty
            BackGradientStyle = GradientStyle.Default
            BackGradientAlignment = GradientAlignment.Default
            Image = Nothing
            ImageHAlign = HAlign.Default
            ImageVAlign = VAlign.Default
            TextHAlign = HAlign.Default
            TextTrimming = TextTrimming.Default
        End Sub

        ''' <summary>
        ''' The cell alignment that TextHAlign stands for, or NotSet for Default.
        ''' </summary>
        Friend Function CellAlignment() As DataGridViewContentAlignment
            Select Case TextHAlign
                Case HAlign.Left
                    Return DataGridViewContentAlignment.MiddleLeft
                Case HAlign.Center
                    Return DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right
                    Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return DataGridViewContentAlignment.NotSet
        End Function
    End Class

End Namespace

Namespace Win.Misc

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

End Namespace
