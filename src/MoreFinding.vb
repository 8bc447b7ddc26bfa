' A pop-up menu of three picture choices. Clicking a picture loads a matching JPEG from the media
' folder under the startup path into the background of CD.From1.Lucky_Job, disposes the replaced
' image and closes the form. Hovering over a picture or its label shows a matching description in
' lblMoreDetail. The form also closes when it loses focus. CD.From1 is made TopMost during Closing
' and reset once Closed, in that order.
Partial Public Class MoreFinding
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Read once when the form is created. The file paths built from it mix "\" and "/", and
    ''' Windows accepts both as separators.
    ''' </summary>
    Private path As String = System.Windows.Forms.Application.StartupPath

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub picMoreBoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreBoss.Click
        ' FromFile throws if the file is missing or not an image, and then Close is never reached,
        ' so the pop-up stays open. The picture it replaces is disposed.
        Dim OldPicture As Image = CD.From1.Lucky_Job.BackgroundImage
        CD.From1.Lucky_Job.BackgroundImage = System.Drawing.Bitmap.FromFile(path & "\media/boTrial.jpg")
        If Not OldPicture Is Nothing Then OldPicture.Dispose()
        Me.Close()
    End Sub

    Private Sub picMoreCoworker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreCoworker.Click
        ' The old image is read before the new one is assigned. That way it is disposed only after
        ' Lucky_Job no longer points to it.
        Dim OldPicture As Image = CD.From1.Lucky_Job.BackgroundImage
        CD.From1.Lucky_Job.BackgroundImage = System.Drawing.Bitmap.FromFile(path & "\media/coWTrial.jpg")
        If Not OldPicture Is Nothing Then OldPicture.Dispose()
        CD.From1.SetProcessWorkingSetSize()
        Me.Close()
    End Sub

    Private Sub picMoreHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoreHouse.Click
        Dim OldPicture As Image = CD.From1.Lucky_Job.BackgroundImage
        CD.From1.Lucky_Job.BackgroundImage = System.Drawing.Bitmap.FromFile(path & "\media/hmTrial.jpg")
        If Not OldPicture Is Nothing Then OldPicture.Dispose()
        CD.From1.SetProcessWorkingSetSize()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form as soon as focus moves elsewhere, so clicking outside dismisses it. The call
    ''' after Close still runs because Close returns to this handler.
    ''' </summary>
    Private Sub MoreFinding_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
        CD.From1.SetProcessWorkingSetSize()
    End Sub

    ''' <summary>
    ''' Each hover handler is wired to both a picture and its label, so pointing at either shows the
    ''' same text.
    ''' </summary>
    Private Sub picMoreBoss_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoreBoss.MouseEnter, lblMoreBoss.MouseEnter
        lblMoreDetail.Text = ""
        lblMoreDetail.Text = "Check your employers Ralvarens to see if they are compatible with your Ralvaren. By harmonizing your Ralvarens you can feel comfortable in the workplace and can benefit greatly. If there is a conflict in the Ralvaren, it will become evident in your relationship with your employer. "
    End Sub

    Private Sub picMoreCoworker_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoreCoworker.MouseEnter, lblMoreCoworker.MouseEnter
        lblMoreDetail.Text = ""
        lblMoreDetail.Text = "Check your co-workers Ralvaren to improve your ability to deal with and understand him or her better and also to develop a more enjoyable working environment.   "
    End Sub

    Private Sub picMoreHouse_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoreHouse.MouseEnter, lblMoreHouse.MouseEnter
        lblMoreDetail.Text = ""
        lblMoreDetail.Text = "Check your house or apartments Ralvaren to see the negative and positive vibrations, which you will likely encounter during your stay in the house or apartment.  "
    End Sub

    ''' <summary>
    ''' Closing fires before Closed, so CD.From1 stays above other windows while this pop-up is torn
    ''' down. The Closed handler then lowers it again.
    ''' </summary>
    Private Sub MoreFinding_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CD.From1.TopMost = True
    End Sub

    Private Sub MoreFinding_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        CD.From1.TopMost = False
    End Sub

    Private Sub lblMoreBoss_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMoreBoss.Click
    End Sub
End Class
