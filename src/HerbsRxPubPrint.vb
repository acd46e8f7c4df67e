' Designer part of a component whose constructors run InitializeComponent and can register the
' instance with a container, and whose Dispose releases the components container before base
' cleanup.
Partial Public Class HerbsRxPubPrint
    Inherits System.ComponentModel.Component

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, so InitializeComponent finishes before the
        ' instance is added to the container.
        MyClass.New()

        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose(True) call and only when the
            ' container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base cleanup still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Component은 구성 요소 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView

#Region "var Area"
    Dim _editor As pelnodexModComSpread.SheetViewTagEditor
    Private _rx As pelnodexModCommon.HerbsRxModel
    Private _pages As New List(Of List(Of pelnodexModCommon.HerbsRxlModel))
    Private _jojePrint As Boolean

#End Region

End Class
