Imports System.Reflection
Imports System.Collections.ObjectModel

Public Class StartTests

    Private Function MainFormFor(ByVal ParamArray args As String()) As Form
        Dim application As New AccessDB_Part1_Step3.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' The non-public InternalCommandLine supplies the arguments that CommandLineArgs reads,
        ' without starting the application.
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", flags).SetValue(application, New ReadOnlyCollection(Of String)(args))
        ' OnCreateMainForm is called directly, and the MainForm it sets is read back.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Return CType(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(application), Form)
    End Function

    <Fact>
    Public Sub OpensStep3ByDefaultAndStep4Or5WhenAsked()
        ' The copy points |DataDirectory| at a database before any form is created.
        FreshCopy()
        Assert.IsType(Of frmStep3)(MainFormFor())
        Assert.IsType(Of frmStep4)(MainFormFor("4"))
        Assert.IsType(Of frmStep5)(MainFormFor("5"))
    End Sub

End Class
