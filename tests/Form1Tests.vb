Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

' Drives Form1 as the program shows it, on Mono's registry kept in a fresh temporary folder.
Public Class Form1Tests
    Implements IDisposable

    Private Const PoliciesPath As String = "Software\Microsoft\Windows\CurrentVersion\Policies"

    ''' <summary>
    ''' Registry path under HKEY_LOCAL_MACHINE where the tests create the Explorer key and read the
    ''' NoChangeStartMenu value.
    ''' </summary>
    Private Shared ReadOnly store As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' Mono reads MONO_REGISTRY_PATH when the registry is first used, so it is set in the shared
    ''' constructor, which runs before any test instance builds Form1.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", store)
    End Sub

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own form, created
    ''' before the constructor deletes the Explorer key.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Windows always has the Policies key; each test starts without the Explorer key.
        Registry.LocalMachine.CreateSubKey(PoliciesPath).DeleteSubKeyTree("Explorer", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function FindButton(name As String) As Button
        Return DirectCast(form.Controls.Find(name, True)(0), Button)
    End Function

    ' Clicks the button and closes the sign-out message that the click opens.
    Private Sub ClickAndCloseMessage(name As String)
        ' The click blocks while its message is open, and the timer's ticks every 200 ms are still
        ' handled meanwhile, which lets the handler close that message.
        Using timer As New Timer() With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           ' Exit For stops the loop because closing a form
                                           ' changes OpenForms while it is being enumerated.
                                           If open IsNot form Then open.Close() : Exit For
                                       Next
                                   End Sub
            timer.Start()
            FindButton(name).PerformClick()
        End Using
    End Sub

    Private Function StoredValue() As Object
        Return Registry.LocalMachine.OpenSubKey(PoliciesPath & "\Explorer").GetValue("NoChangeStartMenu")
    End Function

    ' What other programs read: Mono saves a key's values to this file when the key is closed.
    Private Function SavedValues() As String
        ' Mono keeps each key as a folder of lower-cased names holding a values.xml file.
        Return File.ReadAllText(Path.Combine(store, "LocalMachine", "software", "microsoft", "windows", "currentversion", "policies", "explorer", "values.xml"))
    End Function

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub LoadActivatesTheButtonThatChangesTheStoredState(storedOne As Boolean)
        ' Only the True case stores 1 before Show, so the form starts from a stored one.
        If storedOne Then Registry.LocalMachine.CreateSubKey(PoliciesPath & "\Explorer").SetValue("NoChangeStartMenu", 1, RegistryValueKind.DWord)
        form.Show()
        Assert.Equal(Not storedOne, FindButton("enable").Enabled)
        Assert.Equal(storedOne, FindButton("disable").Enabled)
    End Sub

    <Fact>
    Public Sub EnableStoresOneAndDisableStoresZero()
        form.Show()
        ClickAndCloseMessage("enable")
        Assert.Equal(1, StoredValue())
        Assert.Equal(RegistryValueKind.DWord, Registry.LocalMachine.OpenSubKey(PoliciesPath & "\Explorer").GetValueKind("NoChangeStartMenu"))
        ' Finding ">1<" in values.xml shows the value reached the file, not only Mono's in-memory
        ' key.
        Assert.Contains(">1<", SavedValues())
        Assert.False(FindButton("enable").Enabled)
        Assert.True(FindButton("disable").Enabled)

        ClickAndCloseMessage("disable")
        Assert.Equal(0, StoredValue())
        Assert.Contains(">0<", SavedValues())
        Assert.True(FindButton("enable").Enabled)
        Assert.False(FindButton("disable").Enabled)
    End Sub
End Class
