''' <summary>
''' Computes, for up to four rows, a count times the area of a circle whose diameter is the row's
''' diameter divided by 10, and shows each row's result and their sum on the form. Each count box
''' accepts a short arithmetic expression. Its KeyUp handler stores the typed text and its evaluated
''' value in stN, writes the row area through getArea and refreshes the total through getTotalArea.
''' The focus handlers then swap between the expression while editing and the value otherwise.
''' Results reach the text boxes because VB copies a property passed ByRef back after the call.
''' </summary>
Public Class vbConcreteSteel
    Public stN(3, 1) As String ' Save One string for each textbox; (row,col) = (i,0) last, (i,1) value

    ''' <summary>
    ''' Because st_As is ByRef and callers pass a TextBox.Text property, assigning it here updates
    ''' the area box. The count may be an expression resolved by getValue, but the diameter must be
    ''' a plain number, and anything unparseable becomes 0.
    ''' </summary>
    Private Sub getArea(ByRef st_n As String, ByRef st_fi As String, ByRef st_As As String)
        Dim nn As Double = 0
        Dim fif As Double = 0
        Dim As_base As Double = 0

        Try
            nn = Double.Parse(st_n)
        Catch ex As Exception
            nn = getValue(st_n)
        End Try

        Try
            fif = Double.Parse(st_fi)
        Catch ex As Exception
            fif = 0
        End Try

        ' Example: n = 2 and fi = 10 give 2 * PI * 1^2 / 4 = 1.5708, shown as 1.571.
        As_base = nn * (System.Math.PI * ((fif / 10) ^ 2)) / 4
        st_As = As_base.ToString("F3")

    End Sub

    ''' <summary>
    ''' Each row area is re-read from its box, so an empty or non-numeric box counts as 0 and never
    ''' raises. st_Tot is written back into txtSum.Text through ByRef.
    ''' </summary>
    Private Sub getTotalArea(ByRef st_As01 As String, ByRef st_As02 As String, ByRef st_As03 As String, ByRef st_As04 As String, ByRef st_Tot As String)

        ' Declared with upper bound 4, giving five slots. Only the first four are filled, and the
        ' last stays 0 in the sum.
        Dim nas(4) As Double
        Dim ntot As Double = 0

        For i As Integer = 0 To nas.Length - 1
            nas(i) = 0
        Next

        Try
            nas(0) = Double.Parse(st_As01)
        Catch ex As Exception
            nas(0) = 0
        End Try
        Try
            nas(1) = Double.Parse(st_As02)
        Catch ex As Exception
            nas(1) = 0
        End Try
        Try
            nas(2) = Double.Parse(st_As03)
        Catch ex As Exception
            nas(2) = 0
        End Try
        Try
            nas(3) = Double.Parse(st_As04)
        Catch ex As Exception
            nas(3) = 0
        End Try

        For i As Integer = 0 To nas.Length - 1
            ntot = ntot + nas(i)
        Next

        ' F3 and Double.Parse both follow the current culture, so the area boxes written here and
        ' in getArea read back consistently.
        st_Tot = ntot.ToString("F3")

    End Sub

    ''' <summary>
    ''' Evaluates + - * / with * and / before + and -, left to right, and no parentheses. A plain
    ''' number returns directly. Text with no operator that fails to parse returns 0, as does any
    ''' failure inside the evaluation, for example an empty operand from "2*-3" or a trailing
    ''' operator.
    ''' </summary>
    Private Function getValue(ByRef st As String) As Double
        Dim val As Double = 0
        Try
            val = Double.Parse(st)
        Catch ex As Exception

            Dim c() As Char
            Dim st2 As String
            Dim str() As String
            Dim dbln() As Double
            Dim op() As Char

            Dim i, i_val, i1, i2, i3, i4, k1, k2 As Integer
            Dim j1, j2 As Integer
            Dim h1 As Integer


            c = {"+"c, "-"c, "*"c, "/"c}
            If st.Contains("+") Or st.Contains("-") Or st.Contains("/") Or st.Contains("*") Then
                Try
                    str = st.Split(c)

                    ReDim dbln(0)
                    dbln(0) = 0
                    st2 = st
                    ReDim op(0)
                    op(0) = vbNullChar

                    ' Rebuilds the operator list by cutting each operand's length off a copy of
                    ' the text and taking the next character. op ends with str.Length entries, the
                    ' last left as a null char. dbln gets one extra trailing 0 that shifts in when
                    ' pairs collapse.
                    For i = 1 To str.Length - 1
                        i_val = str(i - 1).Length
                        st2 = st2.Remove(0, i_val)

                        ReDim Preserve op(i)
                        op(i - 1) = st2(0)
                        st2 = st2.Remove(0, 1)
                    Next

                    'valuto val numerico
                    ReDim dbln(str.Length)
                    For i1 = 0 To str.Length - 1
                        dbln(i1) = Double.Parse(str(i1))
                    Next

                    'cerco il '-'
                    For i2 = 0 To op.Length - 2
                        ' Subtraction becomes addition of a negated operand. Clearing the operator
                        ' lets the final sum add it. Example: "8-6/2" gives values 8, -6, 2 with
                        ' operators null, '/'.
                        If op(i2) = "-" Then
                            dbln(i2 + 1) = -1 * dbln(i2 + 1)
                            op(i2) = vbNullChar
                        End If
                    Next

                    ' Each division folds the pair into the left slot and shifts later values and
                    ' operators left. Stepping the index back re-checks the slot that just
                    ' received a new operator; VB evaluates the loop's end bound only once.
                    ' Dividing by zero gives Infinity rather than an error.
                    For i3 = 0 To op.Length - 2
                        If op(i3) = "/" Then 'cerco la divisione e creo il sottorisultato
                            dbln(i3) = dbln(i3) / dbln(i3 + 1)
                            For k1 = i3 + 1 To dbln.Length - 2
                                dbln(k1) = dbln(k1 + 1)
                            Next
                            For k2 = i3 To op.Length - 2
                                op(k2) = op(k2 + 1)
                            Next
                            i3 = i3 - 1
                        End If
                    Next

                    ' Same collapse for multiplication. Example: "2+3*4" becomes values 2, 12, 0,
                    ' 0, and the sum below gives 14.
                    For i4 = 0 To op.Length - 2
                        If op(i4) = "*" Then
                            dbln(i4) = dbln(i4) * dbln(i4 + 1)
                            For j1 = i4 + 1 To dbln.Length - 2
                                dbln(j1) = dbln(j1 + 1)
                            Next
                            For j2 = i4 To op.Length - 2
                                op(j2) = op(j2 + 1)
                            Next
                            i4 = i4 - 1
                        End If
                    Next

                    val = 0

                    For h1 = 0 To dbln.Length - 1
                        val = val + dbln(h1)
                    Next

                Catch ex2 As Exception
                    ' Any failure while splitting or parsing operands yields 0 rather than a
                    ' partial result.
                    val = 0
                End Try
            End If
        End Try
        Return val
    End Function

    ''' <summary>
    ''' Stores the raw expression before computing, so GotFocus can restore it. Then it stores the
    ''' evaluated value that LostFocus displays. The same pattern repeats for rows 2 to 4 with stN
    ''' rows 1 to 3.
    ''' </summary>
    Private Sub txtn_01_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtn_01.KeyUp
        stN(0, 0) = txtn_01.Text
        getArea(txtn_01.Text, txtFi_01.Text, txtAs_01.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
        stN(0, 1) = getValue(txtn_01.Text).ToString()
    End Sub

    Private Sub txtn_01_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_01.GotFocus
        txtn_01.Text = stN(0, 0)
    End Sub

    Private Sub txtn_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_01.LostFocus
        ' An edit that no key release stored, such as a paste with the mouse, is evaluated first.
        ' Replaces the expression with its result; the expression itself is kept only in stN(0, 0).
        If txtn_01.Text <> stN(0, 0) Then txtn_01_KeyUp(sender, Nothing)
        txtn_01.Text = stN(0, 1)
    End Sub


    ''' <summary>
    ''' The count box normally holds the evaluated number when this fires, so getArea parses it
    ''' directly. If it still holds an expression, getArea falls back to getValue.
    ''' </summary>
    Private Sub txtFi_01_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFi_01.KeyUp
        getArea(txtn_01.Text, txtFi_01.Text, txtAs_01.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
    End Sub

    Private Sub txtn_02_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtn_02.KeyUp
        stN(1, 0) = txtn_02.Text
        getArea(txtn_02.Text, txtFi_02.Text, txtAs_02.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
        stN(1, 1) = getValue(txtn_02.Text).ToString()
    End Sub

    Private Sub txtn_02_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_02.GotFocus
        txtn_02.Text = stN(1, 0)
    End Sub

    Private Sub txtn_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_02.LostFocus
        ' Same as row 0, using stN row 1.
        If txtn_02.Text <> stN(1, 0) Then txtn_02_KeyUp(sender, Nothing)
        txtn_02.Text = stN(1, 1)
    End Sub


    Private Sub txtFi_02_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFi_02.KeyUp
        getArea(txtn_02.Text, txtFi_02.Text, txtAs_02.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
    End Sub

    Private Sub txtn_03_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtn_03.KeyUp
        stN(2, 0) = txtn_03.Text
        getArea(txtn_03.Text, txtFi_03.Text, txtAs_03.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
        stN(2, 1) = getValue(txtn_03.Text).ToString()
    End Sub

    Private Sub txtn_03_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_03.GotFocus
        txtn_03.Text = stN(2, 0)
    End Sub

    Private Sub txtn_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_03.LostFocus
        If txtn_03.Text <> stN(2, 0) Then txtn_03_KeyUp(sender, Nothing)
        txtn_03.Text = stN(2, 1)
    End Sub


    Private Sub txtFi_03_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFi_03.KeyUp
        getArea(txtn_03.Text, txtFi_03.Text, txtAs_03.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
    End Sub

    Private Sub txtn_04_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtn_04.KeyUp
        stN(3, 0) = txtn_04.Text
        getArea(txtn_04.Text, txtFi_04.Text, txtAs_04.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
        stN(3, 1) = getValue(txtn_04.Text).ToString()
    End Sub

    Private Sub txtn_04_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_04.GotFocus
        txtn_04.Text = stN(3, 0)
    End Sub

    Private Sub txtn_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn_04.LostFocus
        If txtn_04.Text <> stN(3, 0) Then txtn_04_KeyUp(sender, Nothing)
        txtn_04.Text = stN(3, 1)
    End Sub

    Private Sub txtFi_04_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFi_04.KeyUp
        getArea(txtn_04.Text, txtFi_04.Text, txtAs_04.Text)
        getTotalArea(txtAs_01.Text, txtAs_02.Text, txtAs_03.Text, txtAs_04.Text, txtSum.Text)
    End Sub

    ''' <summary>
    ''' stN is cleared along with the boxes. Otherwise the next GotFocus would restore an old
    ''' expression into an emptied count box.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        txtn_01.Text = ""
        txtn_02.Text = ""
        txtn_03.Text = ""
        txtn_04.Text = ""

        txtFi_01.Text = ""
        txtFi_02.Text = ""
        txtFi_03.Text = ""
        txtFi_04.Text = ""

        txtAs_01.Text = ""
        txtAs_02.Text = ""
        txtAs_03.Text = ""
        txtAs_04.Text = ""
        txtSum.Text = ""

        stN(0, 0) = ""
        stN(1, 0) = ""
        stN(2, 0) = ""
        stN(3, 0) = ""

        stN(0, 1) = ""
        stN(1, 1) = ""
        stN(2, 1) = ""
        stN(3, 1) = ""
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Opens a new, non-modal instance on every click, so several can be open at once.
        Dim fAbout As New frmAbout()
        fAbout.Show()
    End Sub

    Private Sub txtSum_DoubleClick(sender As Object, e As EventArgs) Handles txtSum.DoubleClick
        ' Clipboard.SetText throws on an empty string, so an empty total is not copied.
        If txtSum.Text <> "" Then
            Clipboard.SetText(txtSum.Text)
        End If
    End Sub
End Class
