Imports Ralledex

Public Class RegistrationTests
    Inherits Board

    ''' <summary>
    ''' Single throws unless exactly one serial window is visible, so hidden earlier ones are
    ''' ignored but two visible ones fail.
    ''' </summary>
    Private Shared Function ShownSerial() As serial
        Return Application.OpenForms.OfType(Of serial)().Single(Function(f) f.Visible)
    End Function

    <Test>
    Public Sub OrderLeadsToRegistrationToTheAgreementAndBack()
        Dim board = ShowBoard()
        ' At dd a tool click shows the order window instead of the tool, which starts this chain.
        Counter().SetValue("timesrun", board.dd)
        board.Button1.PerformClick()
        board.odr.Button1.PerformClick()
        Assert.That(board.odr.Visible, [Is].False)

        Dim registration = ShownSerial()
        registration.Button1.PerformClick()
        Assert.That(registration.Visible, [Is].False)
        Dim agreement = Application.OpenForms.OfType(Of useragree)().Single()
        Assert.That(agreement.Visible)
        Assert.That(agreement.ListBox1.Items, Has.Member("END USER LISCENSE AGREEMENT"))
        ' Equal colours would leave the agreement text invisible.
        Assert.That(agreement.ListBox1.BackColor, [Is].Not.EqualTo(agreement.ListBox1.ForeColor), "readable")
        For Each picture In {agreement.PictureBox1, agreement.PictureBox2, agreement.PictureBox3}
            Assert.That(picture.Image, [Is].Not.Null, picture.Name)
        Next
        Assert.That(agreement.Icon, [Is].Not.Null)

        agreement.Button1.PerformClick()
        Assert.That(agreement.Visible, [Is].False)
        ' useragree's button is expected to open a new serial window rather than show the hidden
        ' one again.
        Assert.That(ShownSerial(), [Is].Not.SameAs(registration))
    End Sub
End Class
