' Stands in for the DevExpress WinForms editors: the stack panel that lines controls up.
Imports DevExpress.Utils

Namespace DevExpress.Utils.Layout
    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
    End Enum

    ''' <summary>Lines its controls up in one row, centred vertically; stretched controls share the room left over.</summary>
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private ReadOnly _stretched As New List(Of Control)
        Private _busy As Boolean

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            WrapContents = False
        End Sub

        Public WriteOnly Property LayoutDirection As StackPanelLayoutDirection
            Set(value As StackPanelLayoutDirection)
                FlowDirection = If(value = StackPanelLayoutDirection.RightToLeft, FlowDirection.RightToLeft, FlowDirection.LeftToRight)
            End Set
        End Property

        Public Sub SetStretched(control As Control, stretched As Boolean)
            _stretched.Remove(control)
            If stretched Then _stretched.Add(control)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            If _busy Then Return
            _busy = True
            ' Before the panel is shown every child reads as hidden, so all of them count then.
            Dim shown = Controls.Cast(Of Control).Where(Function(c) c.Visible OrElse Not Visible).ToList()
            Dim stretched = shown.Where(AddressOf _stretched.Contains).ToList()
            If stretched.Count > 0 Then
                Dim room = ClientSize.Width - Padding.Horizontal - shown.Sum(Function(c) c.Margin.Horizontal + If(stretched.Contains(c), 0, c.Width))
                For Each c In stretched
                    c.Width = Math.Max(10, room \ stretched.Count)
                Next
            End If
            MyBase.OnLayout(e)
            For Each c In shown
                c.Top = (ClientSize.Height - c.Height) \ 2
            Next
            _busy = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
