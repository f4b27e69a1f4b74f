Imports System.Reflection

''' <summary>
''' Each test gets a real MainWin, shown, and raises events on its controls the way Windows Forms
''' does, through their protected On... methods, so the program's own handlers run.
''' </summary>
Public MustInherit Class Frame
    Implements IDisposable

    Protected ReadOnly Win As New MainWin

    Protected Sub New()
        Win.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Win.Dispose()
    End Sub

    Protected Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, _
            New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    Protected Shared Sub Click(ByVal target As Control)
        Raise(target, "Click", EventArgs.Empty)
    End Sub

    Protected Shared Sub DoubleClick(ByVal target As Control)
        Raise(target, "DoubleClick", EventArgs.Empty)
    End Sub

    ' Clicks the toolbar button of a palette that carries this tooltip.
    Protected Shared Sub Press(ByVal bar As ToolBar, ByVal toolTip As String)
        For Each button As ToolBarButton In bar.Buttons
            If button.ToolTipText = toolTip Then
                Raise(bar, "ButtonClick", New ToolBarButtonClickEventArgs(button))
                Return
            End If
        Next
        Throw New ArgumentException(toolTip)
    End Sub

    ' Drags a row's icon, or other data, onto a palette's tree panel; it is dropped only where
    ' DragEnter allows.
    Protected Shared Function Drag(ByVal data As Object, ByVal target As Panel) As DragDropEffects
        Dim args As New DragEventArgs(New DataObject(data), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
        Raise(target, "DragEnter", args)
        If args.Effect <> DragDropEffects.None Then Raise(target, "DragDrop", args)
        Return args.Effect
    End Function

    Protected Function HopperRows() As HopperObs()
        Return Win.childHopper.arraySol(0).arrayObservation
    End Function

    Protected Function EditorRows() As EditorObs()
        Return Win.childEditor.arraySol(0).arrayObservation
    End Function

    Protected Shared Function Names(ByVal rows As IEnumerable(Of DataTreeNode)) As String()
        Return rows.Select(Function(r) r.NameLabel.Text).ToArray()
    End Function

    ' A copied observation keeps the name and owner, and every activity's fields in order.
    Protected Shared Sub AssertCopied(ByVal source As Observation, ByVal copy As Observation)
        Assert.Equal(source.NameLabel.Text, copy.NameLabel.Text)
        Assert.Equal(source.OwnerLabel.Text, copy.OwnerLabel.Text)
        Assert.Equal(Fields(Activities(source)), Fields(Activities(copy)))
    End Sub

    ' Each palette's observation class declares its own arrayActivity, so it is read late-bound.
    Protected Shared Function Activities(ByVal row As Object) As Activity()
        Return row.arrayActivity
    End Function

    Private Shared Function Fields(ByVal activities As IEnumerable(Of Activity)) As String()
        Return activities.Select(Function(a) String.Join("|", a.NameLabel.Text, a.InstrumentLabel.Text, _
            a.PriorityLabel.Text, a.TargetLabel.Text, a.TargetTypeLabel.Text)).ToArray()
    End Function

End Class
