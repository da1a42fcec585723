' Stand-in for the DevExpress control library, which no registry here serves: a super tool tip is
' shown as the plain Windows Forms tool tip of its control, the title item as the tip's title and
' the other items' texts as its text.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Class SuperToolTip

        Public ReadOnly Property Items As New List(Of ToolTipItem)()

        Friend Function TitleText() As String
            For Each item As ToolTipItem In Items
                If TypeOf item Is ToolTipTitleItem Then Return item.Text
            Next
            Return ""
        End Function

        ''' <summary>The texts of the items that are not titles, one a line, indented as set.</summary>
        Friend Function BodyText() As String
            Dim lines As New List(Of String)()
            For Each item As ToolTipItem In Items
                If TypeOf item Is ToolTipTitleItem Then Continue For
                ' A space is about three pixels wide in the tip's font.
                lines.Add(New String(" "c, item.LeftIndent \ 3) & item.Text)
            Next
            Return String.Join(Environment.NewLine, lines)
        End Function

    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property LeftIndent As Integer
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Friend Module ToolTips

        ''' <summary>
        ''' Shows a tip on the control, made on first use: the super tip's texts when there is one,
        ''' otherwise the plain title, text and icon.
        ''' </summary>
        Friend Sub ShowTip(ByRef tip As ToolTip, control As Control, superTip As SuperToolTip,
                           title As String, text As String, icon As ToolTipIconType)
            If superTip IsNot Nothing Then
                title = superTip.TitleText()
                text = superTip.BodyText()
                icon = ToolTipIconType.None
            End If
            If tip Is Nothing Then tip = New ToolTip()
            tip.ToolTipTitle = If(title, "")
            tip.ToolTipIcon = If(icon = ToolTipIconType.Hand, ToolTipIcon.Error, ToolTipIcon.None)
            tip.SetToolTip(control, text)
        End Sub

    End Module

End Namespace
