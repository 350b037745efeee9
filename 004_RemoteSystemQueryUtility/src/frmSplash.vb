''' <summary>
''' Shows a splash form that closes itself after a countdown held in the tmrStart timer's Tag. While
''' it is open, three picture boxes cross-fade between a pair of source images while the mouse is
''' over them. Each picture box has its own timer, alpha field and step field. MouseEnter and
''' MouseLeave negate the step, show or hide a description panel and start the timer; each tick then
''' composites the pair at the current alpha and moves alpha by the step until it leaves the 0 to 1
''' range. Clicking a picture box or the link label opens a web page with the system's default
''' handler.
''' </summary>
Public Class frmSplash

    ''' <summary>
    ''' Process.Start with a web address hands it to the shell, so the page opens in whatever
    ''' program is registered for it.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendorsite.example")
    End Sub

    ''' <summary>
    ''' The countdown lives in tmrStart.Tag, which is an Object, so the concatenation, comparison
    ''' and decrement rely on late-bound conversion. The label shows the value before it is
    ''' decremented: starting from 3, ticks show 3, 2, 1 and 0, and the tick that shows 0 closes the
    ''' form.
    ''' </summary>
    Private Sub tmeStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStart.Tick
        lblCountDown.Text = "The application will start in " & tmrStart.Tag & " seconds"
        lblCountDown.Refresh()

        If tmrStart.Tag <= 0 Then
            Me.Close()
        End If

        ' The decrement still runs on the closing tick, after Close has been called.
        tmrStart.Tag -= 1
    End Sub

    ''' <summary>
    ''' Controls the overlay drawn from picSrc2 over picSrc1: 1 leaves the overlay invisible and 0
    ''' shows it fully.
    ''' </summary>
    Private m_Alpha1 As Single = 1
    ''' <summary>
    ''' Step added on each Timer1 tick. Its sign flips on every enter and leave, so starting at +0.2
    ''' the first hover fades toward picSrc2.
    ''' </summary>
    Private m_DAlpha1 As Single = 0.2
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Clones are used so that drawing and disposing never touch the images the source picture
        ' boxes still display.
        Dim img1 As Bitmap = DirectCast(Me.picSrc1.Image.Clone(), Bitmap)
        Dim img2 As Bitmap = DirectCast(Me.picSrc2.Image.Clone(), Bitmap)

        Dim ia As New Imaging.ImageAttributes()
        Dim flippedImage As New Bitmap(img1.Width, img1.Height)

        Dim gr As Graphics = Graphics.FromImage(flippedImage)
        ' picSrc1 is drawn unchanged, and its size also fixes the output size; picSrc2 is
        ' stretched into the same rectangle below.
        gr.DrawImage(img1, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img1.Width, img1.Height, GraphicsUnit.Pixel)

        ' The alpha row is zeroed and the translation row adds 1 - m_Alpha1, so every pixel of
        ' picSrc2 gets that same alpha whatever its own transparency, while red, green and blue
        ' pass through. At m_Alpha1 = 0.6 the overlay is drawn at 0.4 opacity.
        Dim cm As New Imaging.ColorMatrix(New Single()() _
                    {New Single() {1, 0, 0, 0, 0}, _
                     New Single() {0, 1, 0, 0, 0}, _
                     New Single() {0, 0, 1, 0, 0}, _
                     New Single() {0, 0, 0, 0, 0}, _
                     New Single() {0, 0, 0, 1 - m_Alpha1, 1}})

        ia.SetColorMatrix(cm)
        gr.DrawImage(img2, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img2.Width, img2.Height, GraphicsUnit.Pixel, ia)
        gr.Dispose()
        ia.Dispose()
        img1.Dispose()
        img2.Dispose()

        ' The new bitmap is assigned before the old one is disposed, so the picture box never
        ' holds a disposed image. The old one must be disposed because every tick allocates a
        ' fresh bitmap.
        Dim oldImage As Image = picResult.Image
        picResult.Image = flippedImage
        If oldImage IsNot Nothing Then oldImage.Dispose()
        picResult.Refresh()

        ' The current value is drawn first and stepped afterwards, so the timer stops only once
        ' alpha has passed 0 or 1. From 1 with a step of -0.2 it draws 1, 0.8, 0.6, 0.4, 0.2, then
        ' a value near 0 whose Single rounding decides whether one more tick runs. It is left just
        ' outside the range, and after the next reversal the first tick draws with that
        ' out-of-range value.
        m_Alpha1 += m_DAlpha1
        If m_Alpha1 > 1 Then
            Timer1.Stop()
        ElseIf m_Alpha1 < 0 Then
            Timer1.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Shows the description panel and reverses the fade toward picSrc2. Enter and leave alternate,
    ''' which keeps the step's sign matched to where the pointer is.
    ''' </summary>
    Private Sub picResult_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult.MouseEnter
        pnlRSIDescription.Visible = True
        m_DAlpha1 = m_DAlpha1 * -1
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub picResult_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult.MouseLeave
        pnlRSIDescription.Visible = False
        ' Leaving mid-fade negates the step while the timer is still running, so the fade reverses
        ' from the current alpha instead of restarting from an end.
        m_DAlpha1 = m_DAlpha1 * -1
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Same scheme as m_Alpha1 and m_DAlpha1, for picResult2 with picSrc12 and picSrc22, driven by
    ''' Timer2.
    ''' </summary>
    Private m_Alpha2 As Single = 1
    Private m_DAlpha2 As Single = 0.2
    ''' <summary>
    ''' Identical to Timer1_Tick apart from its controls and fields, so a change to the compositing
    ''' has to be made in all three ticks.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim img1 As Bitmap = DirectCast(Me.picSrc12.Image.Clone(), Bitmap)
        Dim img2 As Bitmap = DirectCast(Me.picSrc22.Image.Clone(), Bitmap)

        Dim ia As New Imaging.ImageAttributes()
        Dim flippedImage As New Bitmap(img1.Width, img1.Height)

        Dim gr As Graphics = Graphics.FromImage(flippedImage)
        gr.DrawImage(img1, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img1.Width, img1.Height, GraphicsUnit.Pixel)

        Dim cm As New Imaging.ColorMatrix(New Single()() _
                    {New Single() {1, 0, 0, 0, 0}, _
                     New Single() {0, 1, 0, 0, 0}, _
                     New Single() {0, 0, 1, 0, 0}, _
                     New Single() {0, 0, 0, 0, 0}, _
                     New Single() {0, 0, 0, 1 - m_Alpha2, 1}})

        ia.SetColorMatrix(cm)
        gr.DrawImage(img2, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img2.Width, img2.Height, GraphicsUnit.Pixel, ia)
        gr.Dispose()
        ia.Dispose()
        img1.Dispose()
        img2.Dispose()

        Dim oldImage As Image = picResult2.Image
        picResult2.Image = flippedImage
        If oldImage IsNot Nothing Then oldImage.Dispose()
        picResult2.Refresh()

        m_Alpha2 += m_DAlpha2
        If m_Alpha2 > 1 Then
            Timer2.Stop()
        ElseIf m_Alpha2 < 0 Then
            Timer2.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Toggles pnlRSQDescription and reverses the second fade.
    ''' </summary>
    Private Sub picResult2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult2.MouseEnter
        pnlRSQDescription.Visible = True
        m_DAlpha2 = m_DAlpha2 * -1
        Timer2.Enabled = True
        Timer2.Start()
    End Sub
    Private Sub picResult2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult2.MouseLeave
        pnlRSQDescription.Visible = False
        m_DAlpha2 = m_DAlpha2 * -1
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Third copy of the fade state, for picResult3 with PicSrc13 and picSrc23, driven by Timer3.
    ''' </summary>
    Private m_Alpha3 As Single = 1
    Private m_DAlpha3 As Single = 0.2
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim img1 As Bitmap = DirectCast(Me.PicSrc13.Image.Clone(), Bitmap)
        Dim img2 As Bitmap = DirectCast(Me.picSrc23.Image.Clone(), Bitmap)

        Dim ia As New Imaging.ImageAttributes()
        Dim flippedImage As New Bitmap(img1.Width, img1.Height)

        Dim gr As Graphics = Graphics.FromImage(flippedImage)
        gr.DrawImage(img1, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img1.Width, img1.Height, GraphicsUnit.Pixel)

        Dim cm As New Imaging.ColorMatrix(New Single()() _
                    {New Single() {1, 0, 0, 0, 0}, _
                     New Single() {0, 1, 0, 0, 0}, _
                     New Single() {0, 0, 1, 0, 0}, _
                     New Single() {0, 0, 0, 0, 0}, _
                     New Single() {0, 0, 0, 1 - m_Alpha3, 1}})

        ia.SetColorMatrix(cm)
        gr.DrawImage(img2, Rectangle.Round(img1.GetBounds(GraphicsUnit.Pixel)), 0, 0, img2.Width, img2.Height, GraphicsUnit.Pixel, ia)
        gr.Dispose()
        ia.Dispose()
        img1.Dispose()
        img2.Dispose()

        Dim oldImage As Image = picResult3.Image
        picResult3.Image = flippedImage
        If oldImage IsNot Nothing Then oldImage.Dispose()
        picResult3.Refresh()

        m_Alpha3 += m_DAlpha3
        If m_Alpha3 > 1 Then
            Timer3.Stop()
        ElseIf m_Alpha3 < 0 Then
            Timer3.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Toggles pnlADDescription and reverses the third fade.
    ''' </summary>
    Private Sub picResult3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult3.MouseEnter
        pnlADDescription.Visible = True
        m_DAlpha3 = m_DAlpha3 * -1
        Timer3.Enabled = True
        Timer3.Start()
    End Sub
    Private Sub picResult3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picResult3.MouseLeave
        pnlADDescription.Visible = False
        m_DAlpha3 = m_DAlpha3 * -1
        Timer3.Enabled = True
        Timer3.Start()
    End Sub


    ''' <summary>
    ''' A click opens a page for this picture box and leaves its fade untouched.
    ''' </summary>
    Private Sub picResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picResult.Click
        System.Diagnostics.Process.Start("http://www.vendorsite.example/RSIOverview.aspx")
    End Sub
    Private Sub picResult3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picResult3.Click
        System.Diagnostics.Process.Start("http://www.vendorsite.example/ADOverview.aspx")
    End Sub
    Private Sub picResult2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picResult2.Click
        System.Diagnostics.Process.Start("http://www.vendorsite.example/RSQOverview.aspx")
    End Sub

End Class
