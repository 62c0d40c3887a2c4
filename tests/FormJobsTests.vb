Imports SteelForm = vbConcreteSteel.vbConcreteSteel

''' <summary>
''' One test a job, through the real form: text goes into its boxes and the controls' own events
''' are raised, so the form's Handles clauses do the work.
''' </summary>
Public Class FormJobsTests

    ''' <summary>
    ''' Fires a control's event the way user input would, by calling its protected On method through
    ''' reflection. The form's handlers then run with no window or user input. When no event data is
    ''' given, EventArgs.Empty is passed.
    ''' </summary>
    Private Shared Sub Raise(control As Object, method As String, Optional e As EventArgs = Nothing)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Sends a release of the 0 key; the tests use it only to trigger the form's key-up handlers.
    ''' </summary>
    Private Shared Sub KeyUp(box As TextBox)
        Raise(box, "OnKeyUp", New KeyEventArgs(Keys.D0))
    End Sub

    ' Types text into an n box, releases the key and leaves the box.
    Private Shared Function NEval(box As TextBox, text As String) As String
        ' Setting the text, then a key release, then leaving the box matches a user typing and
        ' tabbing away, so the returned text is what the form shows after evaluating.
        box.Text = text
        KeyUp(box)
        Raise(box, "OnLostFocus")
        Return box.Text
    End Function

    ' The four rows' n, Ø and As boxes.
    Private Shared Function Rows(f As SteelForm) As TextBox()()
        ' Index 0 holds the n boxes, 1 the Ø boxes and 2 the As boxes, each ordered by row.
        Return {New TextBox() {f.txtn_01, f.txtn_02, f.txtn_03, f.txtn_04},
                New TextBox() {f.txtFi_01, f.txtFi_02, f.txtFi_03, f.txtFi_04},
                New TextBox() {f.txtAs_01, f.txtAs_02, f.txtAs_03, f.txtAs_04}}
    End Function

    ''' <summary>
    ''' Inherits the application class only to reach its protected OnCreateMainForm, which assigns
    ''' MainForm.
    ''' </summary>
    Private Class StartProbe
        Inherits Global.vbConcreteSteel.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub Start_MakesConcreteSteelTheMainForm()
        Using main As Form = New StartProbe().CreateMainForm()
            Assert.IsType(Of SteelForm)(main)
        End Using
    End Sub

    <Fact>
    Public Sub RowArea_EachRowWritesOnlyItsOwnAs()
        Using f As New SteelForm()
            Dim n() As TextBox = Rows(f)(0), fi() As TextBox = Rows(f)(1), area() As TextBox = Rows(f)(2)
            For i As Integer = 0 To 3
                n(i).Text = "4"
                fi(i).Text = "12"
                KeyUp(fi(i))
                For j As Integer = 0 To 3
                    ' Earlier rows keep their area, and later rows stay blank until their own key
                    ' release.
                    Assert.Equal(If(j <= i, "4.524", ""), area(j).Text)
                Next
                ' A key release in n recomputes as well; a diameter that is no number gives 0.
                fi(i).Text = "x"
                KeyUp(n(i))
                Assert.Equal("0.000", area(i).Text)
                ' The row is restored so that later iterations still find 4.524 here.
                fi(i).Text = "12"
                KeyUp(n(i))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Count_IsEvaluatedOnLeavingAndTypedTextComesBackOnFocus()
        Using f As New SteelForm()
            Dim n() As TextBox = Rows(f)(0), fi() As TextBox = Rows(f)(1), area() As TextBox = Rows(f)(2)
            Dim typed() As String = {"2+3*4", "1+1", "3*3", "8/2"}, result() As String = {"14", "2", "9", "4"}
            For i As Integer = 0 To 3
                fi(i).Text = "10"
                n(i).Text = typed(i)
                KeyUp(n(i))
            Next
            For i As Integer = 0 To 3
                ' Leaving the box replaces the expression with its value; focusing the box again
                ' puts the typed expression back, so the form stores it per box.
                Raise(n(i), "OnLostFocus")
                Assert.Equal(result(i), n(i).Text)
                Raise(n(i), "OnGotFocus")
                Assert.Equal(typed(i), n(i).Text)
            Next
            ' With Ø 10 this is 14 × π × 100 / 4 / 100 = 10.996, so the area uses the evaluated
            ' count, not the typed text.
            Assert.Equal("10.996", area(0).Text)
            Assert.Equal("8", NEval(f.txtn_01, "10-4/2"))
            Assert.Equal("0", NEval(f.txtn_01, "abc"))
            Assert.Equal("0.000", f.txtAs_01.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Count_ChainedOperatorsFoldLeftToRightAndBadOperandGivesZero()
        Using f As New SteelForm()
            Assert.Equal("24", NEval(f.txtn_01, "2*3*4"))
            ' Folding left to right gives 12/2 = 6, then 6/3 = 2; grouping from the right would
            ' give 18.
            Assert.Equal("2", NEval(f.txtn_01, "12/2/3"))
            Assert.Equal("16", NEval(f.txtn_01, "8/2*4"))
            ' One bad operand makes the whole result 0.
            Assert.Equal("0", NEval(f.txtn_01, "2+x"))
        End Using
    End Sub

    <Fact>
    Public Sub Total_SumsTheRowsWithBlankRowsAsZero()
        Using f As New SteelForm()
            f.txtn_01.Text = "4"
            f.txtFi_01.Text = "12"
            KeyUp(f.txtFi_01)
            f.txtn_03.Text = "4"
            f.txtFi_03.Text = "20"
            KeyUp(f.txtFi_03)
            ' The sum is 4.524 + 4 × π × 20² / 4 / 100 = 4.524 + 12.566 = 17.090. Rows 2 and 4 are
            ' blank and add nothing.
            Assert.Equal("17.090", f.txtSum.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileNew_EmptiesRowsAndTotalAndForgetsExpressions()
        Using f As New SteelForm()
            Dim n() As TextBox = Rows(f)(0), fi() As TextBox = Rows(f)(1), area() As TextBox = Rows(f)(2)
            For i As Integer = 0 To 3
                fi(i).Text = "12"
                NEval(n(i), "2+3*4")
            Next
            f.NewToolStripMenuItem.PerformClick()
            Assert.Equal("", f.txtSum.Text)
            For i As Integer = 0 To 3
                Assert.Equal("", fi(i).Text)
                Assert.Equal("", area(i).Text)
                ' After New, focusing and leaving give an empty box; a kept expression would have
                ' brought back "2+3*4" here.
                Raise(n(i), "OnGotFocus")
                Assert.Equal("", n(i).Text)
                Raise(n(i), "OnLostFocus")
                Assert.Equal("", n(i).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FileClose_ClosesTheWindow()
        Dim f As New SteelForm()
        ' The form is shown without a Using block, because the Close menu item is what must
        ' dispose it.
        f.Show()
        f.CloseToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub About_OpensTheAboutWindowWithItsImage()
        Using f As New SteelForm()
            f.AboutToolStripMenuItem.PerformClick()
            ' Single also checks that exactly one About window is open. Closing it afterwards
            ' keeps it out of later tests.
            Dim about As Form = Application.OpenForms.OfType(Of Global.vbConcreteSteel.frmAbout)().Single()
            Assert.NotNull(about.BackgroundImage)
            about.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnTotal_CopiesItAndAnEmptyTotalCopiesNothing()
        Using f As New SteelForm()
            ' Known text is seeded first, so an unchanged clipboard shows that the empty total
            ' copied nothing.
            Clipboard.SetText("before")
            Raise(f.txtSum, "OnDoubleClick")
            Assert.Equal("before", Clipboard.GetText())
            f.txtn_01.Text = "4"
            f.txtFi_01.Text = "12"
            KeyUp(f.txtFi_01)
            Raise(f.txtSum, "OnDoubleClick")
            Assert.Equal("4.524", Clipboard.GetText())
        End Using
    End Sub
End Class
