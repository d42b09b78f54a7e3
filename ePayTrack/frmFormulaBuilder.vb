' Builds a payroll formula from button clicks, where each click appends the clicked button's
' caption to a token list. After every change, both the displayed text and the expression string
' are rebuilt from the whole list. Captions Basic, HRA, DA and Conveyance become the letters B, H,
' D and C, and all other captions are copied unchanged. Verify and OK pass the expression, with
' fixed sample values for those letters, to Manage.PayrollFormulaManagement.EvaluateExpression,
' and report any error text or exception in a message box. OK also sets IsDirty and closes the
' form after a successful evaluation, and expr and IsDirty are public fields, so they can still be
' read from the form object afterwards.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmFormulaBuilder
    ''' <summary>
    ''' Ordered list of clicked captions, one string per click; txt_Formula and expr are always
    ''' derived from this list, never edited directly.
    ''' </summary>
    Dim arrFormulaComponentList As New ArrayList
    ''' <summary>
    ''' Letter-coded form of the formula that is sent to the evaluator; an empty value means nothing
    ''' has been entered, and Verify and OK both refuse it.
    ''' </summary>
    Public expr As String = ""
    ''' <summary>
    ''' Set to True only by btn_Ok_Click after an evaluation with no error message; closing through
    ''' btn_Close leaves it False.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Recreated on each Verify or OK click, mapping the letter codes to the sample values used for
    ''' a trial evaluation.
    ''' </summary>
    Private m_Primatives As Hashtable

#Region "Bar Buttons"

    ''' <summary>
    ''' Every handler in this region forwards sender, because the button's caption is itself the
    ''' token, so changing a button's Text changes what it inserts.
    ''' </summary>
    Private Sub btn_factorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_factorial.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_cos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cos.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_Sin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sin.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_sqrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sqrt.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_CloseSmallBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CloseSmallBracket.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_CloseBigBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CloseBigBracket.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_Basic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Basic.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_Power_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Power.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_OpenMiddlelBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenMiddlelBracket.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_OpenBigBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenBigBracket.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_OpenSmallBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenSmallBracket.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_plus.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_minus.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_multiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_multiply.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_divide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_divide.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_dot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dot.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_Conveyance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Conveyance.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_DA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DA.Click
        UpdateFormula(sender)
    End Sub

    Private Sub Btn_HRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HRA.Click
        UpdateFormula(sender)
    End Sub

    Private Sub btn_OpenMiddleBracket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenMiddleBracket.Click
        UpdateFormula(sender)
    End Sub

    ''' <summary>
    ''' Whatever caption Button19 carries becomes a formula token in the same way as the other
    ''' buttons.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        UpdateFormula(sender)
    End Sub

#End Region


    ''' <summary>
    ''' Appends one token, then rebuilds both outputs from the whole list, so the display and expr
    ''' cannot drift apart. For example, if the clicked captions are Basic, +, HRA, * and 2, the
    ''' display becomes "Basic+HRA*2" and expr becomes "B+H*2".
    ''' </summary>
    Private Sub UpdateFormula(ByVal sender As Object)
        Dim cntr As Integer = 0
        txt_Formula.Text = ""
        expr = ""
        ' sender is typed Object, so .Text is resolved at run time; any sender passed here must
        ' expose a Text property.
        arrFormulaComponentList.Add(sender.Text)
        Do While cntr < arrFormulaComponentList.Count
            txt_Formula.Text &= arrFormulaComponentList.Item(cntr)

            ' Only an exact match on one of the four names is replaced by its letter; digits,
            ' operators and brackets pass through as typed.
            If arrFormulaComponentList.Item(cntr) = "Basic" Then
                expr &= "B"
            ElseIf arrFormulaComponentList.Item(cntr) = "HRA" Then
                expr &= "H"
            ElseIf arrFormulaComponentList.Item(cntr) = "DA" Then
                expr &= "D"
            ElseIf arrFormulaComponentList.Item(cntr) = "Conveyance" Then
                expr &= "C"
            Else
                expr &= arrFormulaComponentList.Item(cntr)
            End If

            cntr = cntr + 1
        Loop
    End Sub

    ''' <summary>
    ''' Removes the last whole token rather than the last character, so one click deletes all of
    ''' "Conveyance". When the list is empty, nothing is removed and the text and expr simply stay
    ''' cleared.
    ''' </summary>
    Private Sub btnBackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackspace.Click
        Dim cntr As Integer = 0
        txt_Formula.Text = ""
        expr = ""
        If arrFormulaComponentList.Count > 0 Then
            arrFormulaComponentList.RemoveAt(arrFormulaComponentList.Count - 1)

            ' This mapping repeats the one in UpdateFormula and must stay identical, or expr after
            ' a backspace would differ from expr built by the same clicks.
            Do While (cntr < arrFormulaComponentList.Count)
                txt_Formula.Text &= arrFormulaComponentList.Item(cntr)

                If arrFormulaComponentList.Item(cntr) = "Basic" Then
                    expr &= "B"
                ElseIf arrFormulaComponentList.Item(cntr) = "HRA" Then
                    expr &= "H"
                ElseIf arrFormulaComponentList.Item(cntr) = "DA" Then
                    expr &= "D"
                ElseIf arrFormulaComponentList.Item(cntr) = "Conveyance" Then
                    expr &= "C"
                Else
                    expr &= arrFormulaComponentList.Item(cntr)
                End If

                cntr = cntr + 1
            Loop

        End If
    End Sub

    ''' <summary>
    ''' Replaces the list with a new empty one, so the next click starts a fresh formula.
    ''' </summary>
    Private Sub btn_Clearall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clearall.Click
        txt_Formula.Text = ""
        expr = ""
        arrFormulaComponentList = New ArrayList
    End Sub

    ''' <summary>
    ''' Runs a trial evaluation only to check that expr can be evaluated; the returned value is not
    ''' kept.
    ''' </summary>
    Private Sub btn_VerifyFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_VerifyFormula.Click
        If expr = "" Then
            MessageBox.Show("experssion can't be blank", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        m_Primatives = New Hashtable

        ' Each salary letter is given the sample value 100, and Verify additionally binds M to 30.
        m_Primatives.Add("B", 100)
        m_Primatives.Add("C", 100)
        m_Primatives.Add("D", 100)
        m_Primatives.Add("H", 100)
        m_Primatives.Add("M", 30)

        Dim oErrObj As New ErrorObj

        Try

            Manage.PayrollFormulaManagement.EvaluateExpression(expr, m_Primatives, oErrObj)

            ' The evaluator signals success through an empty Message on the error object; a
            ' non-empty message is shown to the user instead.
            If oErrObj.Message = "" Then
                MessageBox.Show("Formula Verified succesfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.None)
            Else
                MessageBox.Show(oErrObj.Message, "Success", MessageBoxButtons.OK, MessageBoxIcon.None)

            End If


        Catch ex As Exception
            ' Exceptions raised during evaluation are shown as plain message text, and the form
            ' stays open.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the trial evaluation with B, C, D and H set to 100. On success it marks IsDirty and
    ''' closes; on an error message or exception the form stays open for editing.
    ''' </summary>
    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click
        If expr = "" Then
            MessageBox.Show("Formula Can't be Blank", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Resval As String

            m_Primatives = New Hashtable

            m_Primatives.Add("B", 100)
            m_Primatives.Add("C", 100)
            m_Primatives.Add("D", 100)
            m_Primatives.Add("H", 100)

            Dim oErrObj As New ErrorObj

            Try
                Resval = Manage.PayrollFormulaManagement.EvaluateExpression(expr, m_Primatives, oErrObj).ToString


                If oErrObj.Message = "" Then
                    MessageBox.Show("Formula Verified succesfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.None)
                    IsDirty = True
                    Me.Close()

                Else
                    MessageBox.Show(oErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.None)

                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Closes without touching IsDirty, so it remains False unless an earlier OK succeeded.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the same token path as the other formula buttons.
    ''' </summary>
    Private Sub btn_DayInMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateFormula(sender)
    End Sub
End Class
