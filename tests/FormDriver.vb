Imports System.Reflection

''' <summary>Runs a form's own handler the way a click would, and answers every window the code opens
''' (message boxes and dialogs) with the given answer, recording what each one said.</summary>
Public Class FormDriver

    ''' <summary>What the windows said, "Caption|Message" for a message box, "FormName|Caption" for a form.</summary>
    Public ReadOnly Shown As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>The folder a folder browser dialog answers with.</summary>
    Public Folder As String
    ''' <summary>The forms that opened, in order (a closed dialog keeps its controls).</summary>
    Public ReadOnly Forms As New List(Of Form)

    ''' <summary>Calls the named handler of the form with (sender, EventArgs.Empty).</summary>
    Public Sub Click(ByVal Target As Form, ByVal Handler As String, Optional ByVal Args As EventArgs = Nothing)
        Dim Method As MethodInfo = Target.GetType().GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Run(Target, Sub() Method.Invoke(Target, New Object() {Target, If(Args, EventArgs.Empty)}))
    End Sub

    ''' <summary>Runs an action; any form that opens meanwhile, but Target, is recorded and closed.</summary>
    Public Sub Run(ByVal Target As Form, ByVal Action As Action)
        Dim Before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, Sub()
                                    For Each Opened As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Opened Is Target OrElse Before.Contains(Opened) OrElse Not Opened.Visible Then Continue For
                                        ' A form still in its Load (a report viewer calls DoEvents while it computes) is left until shown.
                                        If Not CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Opened)) Then Continue For
                                        Dim Owner As FieldInfo = Opened.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
                                        Dim Browser As FolderBrowserDialog = If(Owner Is Nothing, Nothing, TryCast(Owner.GetValue(Opened), FolderBrowserDialog))
                                        If Browser IsNot Nothing AndAlso Folder IsNot Nothing Then Browser.SelectedPath = Folder
                                        Dim Text As FieldInfo = Opened.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                        Forms.Add(Opened)
                                        Shown.Add(If(Text IsNot Nothing, Opened.Text & "|" & CStr(Text.GetValue(Opened)), Opened.Name & "|" & Opened.Text))
                                        Opened.DialogResult = Answer
                                        Opened.Close()
                                    Next
                                End Sub
        Ticker.Start()
        Try
            Action()
        Finally
            Ticker.Stop()
            Ticker.Dispose()
        End Try
    End Sub
End Class
