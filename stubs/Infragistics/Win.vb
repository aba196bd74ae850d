' Stand-in for the Infragistics WinForms controls, which no package registry here serves:
' the shared types of Infragistics.Win, holding the values the designer sets.
Imports System.Collections.ObjectModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum GradientStyle
        None
        Vertical
        BackwardDiagonal
    End Enum

    Public Enum Alpha
        [Default]
        Opaque
    End Enum

    Public Enum AutoCompleteMode
        [Default]
        Append
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Flat
        ButtonSoft
    End Enum

    Public Enum TextFlowDirection
        Horizontal
    End Enum

    Public Class FontData
        Public Property SizeInPoints As Single
    End Class

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public ReadOnly Property FontData As New FontData
        Public Property ForeColor As Color
        Public Property TextHAlignAsString As String
        Public Property TextVAlignAsString As String
        Public Property ThemedElementAlpha As Alpha
    End Class

    Public Class TextOrientationInfo
        Public Sub New(ByVal degrees As Integer, ByVal flowDirection As TextFlowDirection)
            Me.Degrees = degrees
            Me.FlowDirection = flowDirection
        End Sub

        Public ReadOnly Property Degrees As Integer
        Public ReadOnly Property FlowDirection As TextFlowDirection
    End Class

    Public Class UIElementDrawParams
        Public Shared ReadOnly Office2007CheckBoxGlyphInfo As New Object
        ''' <summary>
        ''' In this stub the setting is only stored and nothing reads it, so assigning it changes no
        ''' drawing, unlike Infragistics, where it picks the glyph used for check boxes.
        ''' </summary>
        Public Shared Property CheckBoxGlyphInfo As Object
    End Class

    ''' <summary>
    ''' Items looked up by key or index; each added item is handed to the owner's callback.
    ''' </summary>
    Public Class KeyedItems(Of T)
        Inherits KeyedCollection(Of String, T)

        Private ReadOnly m_Key As Func(Of T, String)
        Private ReadOnly m_Added As Action(Of T)

        Friend Sub New(ByVal key As Func(Of T, String), Optional ByVal added As Action(Of T) = Nothing)
            m_Key = key
            m_Added = added
        End Sub

        Public Sub AddRange(ByVal items() As Object)
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal item As T) As String
            Return m_Key(item)
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If m_Added IsNot Nothing Then m_Added(item)
        End Sub
    End Class

End Namespace
