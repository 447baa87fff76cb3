''' <summary>
''' These tests drive Form1 as a player would, by checking its radio buttons and clicking its Go
''' button, and then check the labels it writes. Round builds and shows a form, selects an action
''' and a weapon, and clicks Go a given number of times; the caller disposes the returned form with
''' Using. Each outcome table is a pipe-separated list of message prefixes, and AssertFromTable
''' accepts a message that starts with any one of them.
''' </summary>
Public Class Form1Tests
    ' The first words of each outcome message, by weapon, as Form1 writes them.
    Const SwordTable = "A little|Wow.|That was a double|The bravest|The dragon took|Swords are"
    Const BombTable = "Nuclear|Your grenade|Bombs are|Bombs away|BOOOO|That dragon is|Dragon fireballs"
    Const PunchTable = "The dragon gave|Do you like|Fist versus|Punching dragons|Why would you|FISTFIGHT|It's not smart"

    Private Shared Function Round(action As String, weapon As String, clicks As Integer) As Form1
        Dim f As New Form1
        ' Button.PerformClick only raises Click when the control can be selected, which requires
        ' it to be visible, so the form is shown before any click.
        f.Show()
        ' Find searches nested containers because of True; indexing (0) throws if no control has
        ' that name, so a misspelled name fails the test here.
        CType(f.Controls.Find(action, True)(0), RadioButton).PerformClick()
        CType(f.Controls.Find(weapon, True)(0), RadioButton).PerformClick()
        For i = 1 To clicks
            f.btnGo.PerformClick()
        Next
        Return f
    End Function

    Private Shared Sub AssertLabels(f As Form1)
        Assert.Equal(f.pbrMine.Value & "%", f.lblYourHealth.Text)
        Assert.Equal(f.pbrDragon.Value & "%", f.lblDragonHealth.Text)
    End Sub

    Private Shared Sub AssertFromTable(table As String, message As String)
        ' For example, a message beginning "Bombs away" passes with BombTable; the message is
        ' passed as the failure text so a mismatch shows what the form wrote.
        Assert.True(table.Split("|"c).Any(Function(p) message.StartsWith(p)), message)
    End Sub

    <Fact>
    Sub StartPutsBothSidesAtFullHealthWithSword()
        Using f As New Form1
            f.Show()
            Assert.Equal("Slay the Dragon!", f.Text)
            Assert.Equal(100, f.pbrMine.Value)
            Assert.Equal(100, f.pbrDragon.Value)
            Assert.Equal("100%", f.lblYourHealth.Text)
            Assert.Equal("100%", f.lblDragonHealth.Text)
            Assert.True(f.radSword.Checked)
        End Using
    End Sub

    <Theory>
    <InlineData("radAttack", "radSword", SwordTable)>
    <InlineData("radAttack", "radShotgun", "You were about|Ouch! Shotguns|Try pointing|Just like|Dragons do not|BAM!|Nice shot|Shotguns are hard")>
    <InlineData("radAttack", "radBomb", BombTable)>
    <InlineData("radAttack", "radPunch", PunchTable)>
    <InlineData("radHeal", "radSword", SwordTable)>
    <InlineData("radHeal", "radShotgun", "You were about|Ouch! That shotgun|Try pointing|Just like|Dragons do not|Nice shot|Shotguns are hard")>
    <InlineData("radHeal", "radBomb", BombTable)>
    <InlineData("radHeal", "radPunch", PunchTable)>
    Sub RoundShowsTheOutcomeOfTheChosenActionAndWeapon(action As String, weapon As String, table As String)
        Using f = Round(action, weapon, 1)
            Dim message = f.lblOutput.Text
            AssertFromTable(table, message)
            ' Both sides are Booleans, so a healing line must appear for radHeal and must not
            ' appear for radAttack.
            Assert.Equal(action = "radHeal",
                         message.Contains(vbCrLf & "Healing was successful." & vbCrLf) Or
                         message.Contains(vbCrLf & "Healing was unsuccessful." & vbCrLf))
            Assert.Contains(vbCrLf & vbCrLf & "You have pressed the go button 1 times.", message)
            Assert.Equal("GO!", f.btnGo.Text)
            AssertLabels(f)
        End Using
    End Sub

    <Fact>
    Sub GameEndsWhenABarReachesZero()
        ' Zero clicks selects the shotgun without playing a round, so the loop below counts every
        ' click.
        Using f = Round("radAttack", "radShotgun", 0)
            Dim clicks = 0
            ' The 200-click cap makes a game that never ends fail at the Play Again check rather
            ' than hang.
            Do While f.btnGo.Text = "GO!" And clicks < 200
                Assert.True(f.pbrMine.Value > 0 And f.pbrDragon.Value > 0)
                f.btnGo.PerformClick()
                clicks += 1
            Loop
            Assert.Equal("Play Again", f.btnGo.Text)
            AssertLabels(f)
            ' Both bars at zero picks the draw message, only yours at zero picks defeat, and
            ' otherwise the dragon died.
            Dim ending = If(f.pbrMine.Value = 0,
                            If(f.pbrDragon.Value = 0, "You both died. Nobody wins.", "Oh no! You died."),
                            "You killed the Dragon! Well done.")
            Assert.Equal(0, Math.Min(f.pbrMine.Value, f.pbrDragon.Value))
            ' The count includes the final, game-ending click, so a game ended on the 12th click
            ' expects "12 times."
            Assert.Equal(ending & vbCrLf & vbCrLf & "You have pressed the go button " & clicks & " times.", f.lblOutput.Text)
        End Using
    End Sub
End Class
