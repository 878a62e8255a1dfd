Imports System.Reflection
Imports Evbelio

Public Class StartTests

    <Fact>
    Public Sub StartShowsTheThreeTabsWithTheTemplateScript()
        UI.StartProgram()
        UI.Run(Sub()
                   Dim editor = UI.Forms.frmTextControl
                   Assert.True(UI.Forms.mdiEvbelio.Visible)
                   ' AtStart was captured at the very first start. Later tests change the editor,
                   ' so this start state is read from AtStart rather than from the live controls.
                   Assert.Equal({" Input ", " Script ", " Output ", "File:<None>"}, UI.AtStart.Take(4).ToArray())
                   Assert.Equal(File.ReadAllText("template_script.txt"), UI.AtStart(4) & vbLf)
                   Assert.True(UI.Forms.frmError.Visible AndAlso UI.Forms.frmSection.Visible)
                   ' The "- 1" lets edges that touch pass: the error pane sits at or below the
                   ' editor, and the section pane sits at or right of the error pane.
                   Assert.True(UI.Forms.frmError.Top > editor.Bottom - 1 AndAlso UI.Forms.frmSection.Left > UI.Forms.frmError.Right - 1)
               End Sub)
    End Sub

    ''' <summary>
    ''' Returns the key that was stored before, so the caller can put it back.
    ''' </summary>
    Private Shared Function StoreStartDate(ByVal key As String) As String
        Dim section As String = "ig2-8D"
        Dim previous As String = GetSetting("m1t", section, "initkey", "")
        SaveSetting("m1t", section, "initkey", key)
        Return previous
    End Function

    Private Shared Function KeyFor(ByVal startDate As Date) As String
        ' DateToKey is private, so it is reached by reflection to build a key the program will
        ' accept.
        Dim encode As MethodInfo = GetType(modMain).GetMethod("DateToKey", BindingFlags.NonPublic Or BindingFlags.Static)
        Return CStr(encode.Invoke(Nothing, New Object() {startDate}))
    End Function

    <Fact>
    Public Sub TrialGateCountsThirtyDaysFromTheStoredStartAndStopsExpiredOrGarbledKeys()
        Dim previous As String = StoreStartDate(KeyFor(Today))
        Try
            Dim passed As Boolean
            UI.Answering(Sub() passed = modMain.InitMain(), "Accept")
            Assert.True(passed)
            ' With the start date stored as today, 30 days remain.
            Assert.Equal(30S, modMain.daysRemaining)

            ' A start 30 days back must be refused, with exactly one message that mentions expiry.
            StoreStartDate(KeyFor(Today.AddDays(-30)))
            Dim shown = UI.Answering(Sub() passed = modMain.InitMain(), "OK")
            Assert.False(passed)
            Assert.Contains("expired", shown.Single())

            ' A key that DateToKey did not produce gives the installation-problem message instead.
            StoreStartDate("30garbled")
            shown = UI.Answering(Sub() passed = modMain.InitMain(), "OK")
            Assert.False(passed)
            Assert.Contains("problem with your EvbeLio installation", shown.Single())
        Finally
            ' The earlier key is restored even when an assertion fails.
            StoreStartDate(previous)
        End Try
    End Sub

End Class
