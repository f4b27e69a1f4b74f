''' <summary>
''' Serves as the base panel for every tree row, holding the shared view flags, picture-box buttons
''' and the link to the owning Palette. Selection goes through ParentForm.TopWindow.deselectAll
''' before this node is highlighted, and the highlight colour depends on isLocked. Each toggle flips
''' one flag, loads the matching image from the relative images folder and disposes the image it
''' replaced; the expand and detail toggles then call ParentForm.redraw. Each action has a
''' parameterless form for code and a (sender, e) form that can be attached directly as a Click
''' handler. ParentForm must be set before any of these methods run.
''' </summary>
Public Class DataTreeNode
    Inherits Panel

    ' Attributes and Methods Common to all Tree Nodes
    Friend ParentForm As Palette

    'Boolean Attributes
    Friend isVisible As Boolean
    Friend isExpanded As Boolean
    Friend isSelected As Boolean
    Friend isDetailed As Boolean
    ''' <summary>
    ''' Read only by deselect and setSelected, where it picks grey shades in place of the normal
    ''' colours.
    ''' </summary>
    Friend isLocked As Boolean
    Friend isShared As Boolean

    'Label Components
    Friend NameLabel As New Label

    ''' <summary>
    ''' The row subclasses add this panel to the Palette's TreePanel beside the node rather than
    ''' inside it, and leave it hidden.
    ''' </summary>
    Friend DetailPanel As New Panel

    'PictureBox Buttons
    Friend imgIcon As New PictureBox
    Friend imgToggle As New PictureBox
    Friend imgExpand As New PictureBox
    Friend imgDetail As New PictureBox

    ' Default property and method for the DataTreeNode
    Public Overridable Sub deselect()

        ' Locked rows go back to light grey and others to white smoke; MissionDat overrides this
        ' and always uses white.
        If isLocked Then
            Me.BackColor = Color.LightGray
        Else
            Me.BackColor = Color.WhiteSmoke
        End If

        isSelected = False

    End Sub

    ' Set a DataTreeNode as selected
    Public Sub setSelected()

        ' An already-selected node returns early, so a repeat click neither triggers deselectAll
        ' nor recolours anything.
        If isSelected Then
            ' Do nothing
        Else

            ' Clearing runs before the colour and flag are set here, so those two writes are the
            ' last ones made to this node.
            ParentForm.TopWindow.deselectAll()

            If isLocked Then
                Me.BackColor = Color.LightSlateGray
            Else
                Me.BackColor = Color.CornflowerBlue
            End If

            isSelected = True

        End If

    End Sub

    ' Set a DataTreeNode as selected with click
    Public Sub setSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Same steps as the parameterless overload; sender and e are ignored, and the signature
        ' only exists so AddHandler can bind it to Click events.
        If isSelected Then
            ' Do nothing
        Else

            ParentForm.TopWindow.deselectAll()

            If isLocked Then
                Me.BackColor = Color.LightSlateGray
            Else
                Me.BackColor = Color.CornflowerBlue
            End If

            isSelected = True

        End If

    End Sub

    ' Ways to set a DataTreeNode Labels to visible
    Friend Sub setVisible()

        ' Each call flips the flag and loads the matching icon, then disposes the icon it replaced.
        ' The image paths are relative to the working directory.
        Dim oldImage As Image = imgToggle.Image
        If isVisible Then
            imgToggle.Image = Image.FromFile("images/isVisible_false.gif")
            isVisible = False

        Else
            imgToggle.Image = Image.FromFile("images/isVisible_true.gif")
            isVisible = True

        End If
        ' The old image is disposed only after the new one is assigned, so the PictureBox never
        ' shows a disposed image; a box with no image yet skips disposal.
        If Not oldImage Is Nothing Then oldImage.Dispose()

    End Sub
    Friend Sub setVisible(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oldImage As Image = imgToggle.Image
        If isVisible Then
            imgToggle.Image = Image.FromFile("images/isVisible_false.gif")
            isVisible = False

        Else
            imgToggle.Image = Image.FromFile("images/isVisible_true.gif")
            isVisible = True

        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()

    End Sub

    ' Ways to change DataTreeNode to an expanded mode
    Public Sub setExpanded()

        ' Example: a collapsed node shows isExpanded_true.gif after one call and
        ' isExpanded_false.gif after a second, with isExpanded following the same pattern.
        Dim oldImage As Image = imgExpand.Image
        If isExpanded Then
            imgExpand.Image = Image.FromFile("images/isExpanded_false.gif")
            isExpanded = False

        Else
            imgExpand.Image = Image.FromFile("images/isExpanded_true.gif")
            isExpanded = True
        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()

        ' The redraw comes after the flag change, so the Palette lays out rows using the new
        ' state.
        ParentForm.redraw()

    End Sub
    Public Sub setExpanded(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oldImage As Image = imgExpand.Image
        If isExpanded Then
            imgExpand.Image = Image.FromFile("images/isExpanded_false.gif")
            isExpanded = False

        Else
            imgExpand.Image = Image.FromFile("images/isExpanded_true.gif")
            isExpanded = True
        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()

        ParentForm.redraw()

    End Sub

    ' Ways to change DataTreeNode to a detailed view
    Public Sub setDetailed()

        Dim oldImage As Image = imgDetail.Image
        If isDetailed Then
            imgDetail.Image = Image.FromFile("images/isDetailed_false.gif")
            isDetailed = False

        Else
            imgDetail.Image = Image.FromFile("images/isDetailed_true.gif")
            isDetailed = True
        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()

        ' As with expansion, the redraw comes after the flag change.
        ParentForm.redraw()

    End Sub
    Public Sub setDetailed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oldImage As Image = imgDetail.Image
        If isDetailed Then
            imgDetail.Image = Image.FromFile("images/isDetailed_false.gif")
            isDetailed = False

        Else
            imgDetail.Image = Image.FromFile("images/isDetailed_true.gif")
            isDetailed = True
        End If
        If Not oldImage Is Nothing Then oldImage.Dispose()

        ParentForm.redraw()

    End Sub

End Class
