Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread

Partial Public Class HerbsRxPrint
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    'Required by the Component Designer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' MyClass.New runs this class's parameterless constructor, so InitializeComponent finishes
        ' before the component joins the container.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base component is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView

#End Region

    ''' <summary>
    ''' Rows per printed page of herb lines.
    ''' </summary>
    Const LINECOUNT As Integer = 30

#Region "Properties"


#End Region

    Private _editor As SheetViewTagEditor
    Private _rx As HerbsRxModel
    ''' <summary>
    ''' Created here so it is never Nothing; each inner list holds one page of lines.
    ''' </summary>
    Private _pages As New List(Of List(Of HerbsRxlModel))

End Class
