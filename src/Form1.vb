''' <summary>
''' Runs a turn-based fight between the player and a dragon, with two progress bars holding each
''' side's health and a label reporting each turn. Loading sets both bars and labels to 100 and
''' selects the sword. Each Go click reads the action radios (attack or heal) and the weapon radios,
''' rolls a random number, and picks a banded outcome that changes one or both bars and writes a
''' message with a running click count. Heal turns first roll a coin-flip heal for the player, then
''' resolve a weaker version of the same weapon table. After every turn the labels are refreshed,
''' and a bar at 0 ends the game by turning Go into a Play Again button that restarts the
''' application.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Puts the form into its starting state; the bars and labels are set separately, so both must
    ''' change together if the starting health changes.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pbrMine.Value = 100
        pbrDragon.Value = 100
        ' PerformClick checks the sword radio through its normal click handling, so a weapon is
        ' already selected before the first Go click.
        radSword.PerformClick()
        lblDragonHealth.Text = "100%"
        lblYourHealth.Text = "100%"
    End Sub
    ''' <summary>
    ''' Resolves one turn. The branch is chosen by which action radio and which weapon radio are
    ''' checked; each branch counts the click, rolls its own outcome number and sets lblOutput, then
    ''' the shared tail refreshes the health labels and checks for the end of the game.
    ''' </summary>
    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        'initializing a counter for the number of clicks, and resetting it if you choose play again
        Static numberofclicks As Integer
        ' Checked before any counting or rolling, so the restarting click does not add to the
        ' count; the button text is the only game-over flag, set by the end-of-turn checks.
        If btnGo.Text = "Play Again" Then
            Application.Exit()
            ' Restart starts a fresh instance with full health and a zero count, and Exit Sub
            ' keeps the rest of the handler from running in this one.
            Application.Restart()
            Exit Sub
        End If
        'Creating a Random object
        Dim r As New Random
        ' Next treats its upper bound as exclusive, so both values fall in -30 to 0 inclusive.
        ' They are drawn independently on every click, but only the bomb bands 8 to 40 and punch
        ' bands 38 to 44, in both their attack and heal forms, use them; a roll of -30 on each
        ' side in one turn can empty both bars and end in a draw.
        Dim dmgMine As Integer = r.Next(-30, 1)
        Dim dmgDragon As Integer = r.Next(-30, 1)
        ' num is the outcome roll, and its range differs per weapon (1-7 sword, 1-100 shotgun,
        ' 1-60 bomb, 1-50 punch), so a Case band's width over that range is its chance.
        Dim num As Integer
        Dim healnum As Integer
        ' hmsg and healed are only set and read inside the heal branches.
        Dim hmsg As String
        Dim healed As Boolean
        'Code blocks for each combination of attack/defense and weapon
        If radAttack.Checked And radSword.Checked = True Then
            numberofclicks += 1
            ' num is 1 to 7, so Case 1, 2 has a 2 in 7 chance and every other case 1 in 7.
            num = r.Next(1, 8)
            ' swordnum is 1 or 2 and only picks which other weapon the message recommends.
            Dim swordnum As Integer = r.Next(1, 3)
            Dim attackmessage As String
            If swordnum = 1 Then
                attackmessage = "bombs"
            Else
                attackmessage = "shotguns"
            End If
            Select Case num
                Case 1, 2
                    ' Increment adds a signed amount and clamps the result to the bar's Minimum
                    ' and Maximum, so a player at 10 hit for -14 ends at the Minimum rather than
                    ' below it; the game-over test relies on that floor being 0.
                    pbrMine.Increment(-14)
                    pbrDragon.Increment(-6)
                    lblOutput.Text = "A little old fashioned, aren't we? You should try " + attackmessage + ", they are better." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 3
                    pbrDragon.Increment(-20)
                    lblOutput.Text = "Wow. You just sliced up that dragon like a professional butcher." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 4
                    pbrMine.Increment(-8)
                    pbrDragon.Increment(-20)
                    lblOutput.Text = "That was a double-edged sword." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 5
                    pbrDragon.Increment(-16)
                    lblOutput.Text = "The bravest knights could not have fought as courageosly as you just did!" +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                ' Only the player is hurt, and -20 is the largest fixed hit in the sword table.
                Case 6
                    pbrMine.Increment(-20)
                    lblOutput.Text = "The dragon took a bite out of your sword, and then a bite out of you." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 7
                    pbrMine.Increment(-8)
                    lblOutput.Text = "Swords are sharp." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radAttack.Checked And radShotgun.Checked = True Then
            numberofclicks += 1
            ' num is 1 to 100, so each band's width is its percentage: 18 for 2-19, 15 for 20-34,
            ' 13 for 35-47, 16 for 48-63, 9 for 64-72, 18 for 73-90 and 10 for 91-100.
            num = r.Next(1, 101)
            Select Case num
                Case 1
                    ' Sets rather than subtracts: the player is left at exactly 1 whatever their
                    ' health, so this outcome can drop a full bar to 1 but can never kill.
                    pbrMine.Value = 1
                    lblOutput.Text = "You were about to press the trigger of your shotgun when the dragon launched a fireball at you." +
                        vbCrLf + vbCrLf + "The chance of this happening to you was 1/100." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 2 To 19
                    pbrMine.Increment(-12)
                    pbrDragon.Increment(-6)
                    lblOutput.Text = "Ouch! Shotguns are more powerful than you thought. You injured your arm." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 20 To 34
                    pbrMine.Increment(-18)
                    lblOutput.Text = "Try pointing the shotgun towards the dragon." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 35 To 47
                    ' -30 is the largest fixed single hit on the dragon in any weapon table.
                    pbrDragon.Increment(-30)
                    lblOutput.Text = "Just like chicken." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 48 To 63
                    pbrMine.Increment(-26)
                    pbrDragon.Increment(-6)
                    lblOutput.Text = "Dragons do not like shotguns." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 64 To 72
                    pbrDragon.Increment(-16)
                    lblOutput.Text = "BAM! You blew off the dragon's arm." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 73 To 90
                    pbrDragon.Increment(-10)
                    lblOutput.Text = "Nice shot! You are a natural with shotguns." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 91 To 100
                    pbrDragon.Increment(-4)
                    lblOutput.Text = "Shotguns are hard to aim." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radAttack.Checked And radBomb.Checked = True Then
            numberofclicks += 1
            ' num is 1 to 60. The three bands from 8 to 40 all apply the random dmgMine and dmgDragon and
            ' differ only in their message; together they have a 33 in 60 chance.
            num = r.Next(1, 61)
            Select Case num
                Case 1, 2
                    ' Both bars are set to 1, so neither side dies on this 2 in 60 roll but both
                    ' are left one point from death.
                    pbrMine.Value = 1
                    pbrDragon.Value = 1
                    lblOutput.Text = "Nuclear bomb... ;)" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 3 To 7
                    pbrDragon.Increment(-18)
                    lblOutput.Text = "Your grenade landed in the dragon's mouth." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 8 To 26
                    ' dmgMine and dmgDragon are independent, so in these bands either side, both
                    ' or neither may be hurt; with both rolls at 0 the turn changes nothing.
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "Bombs are unpredictable." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 27 To 32
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "Bombs away!" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 33 To 40
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "BOOOOOOOOOOM" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 41 To 50
                    pbrMine.Increment(-4)
                    pbrDragon.Increment(-16)
                    lblOutput.Text = "That dragon is so mad that he is about to EXPLODE. Haha. Get it?" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 51 To 60
                    ' A 10 in 60 chance of a -20 hit on the player alone.
                    pbrMine.Increment(-20)
                    lblOutput.Text = "Dragon fireballs are more powerful than bombs." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radAttack.Checked And radPunch.Checked = True Then
            numberofclicks += 1
            ' num is 1 to 50; the fist bump in Case 1 has a 1 in 50 chance, and the dragon-only
            ' bands 2-16 and 24-29 together have 21 in 50.
            num = r.Next(1, 51)
            Select Case num
                Case 1
                    ' Both bars go back to 100, undoing all damage so far while the click count
                    ' keeps running.
                    pbrDragon.Value = 100
                    pbrMine.Value = 100
                    lblOutput.Text = "The dragon gave you a fist bump." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 2 To 16
                    pbrDragon.Increment(-10)
                    lblOutput.Text = "Do you like boxing?" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 17 To 23
                    pbrMine.Increment(-16)
                    lblOutput.Text = "Fist versus Dragon. Who will win?" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 24 To 29
                    pbrDragon.Increment(-12)
                    lblOutput.Text = "Punching dragons is the best way to kill them, right?" +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 30 To 37
                    pbrMine.Increment(-26)
                    lblOutput.Text = "Why would you fight a dragon with your bare hands? You could get yourself killed!" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 38 To 44
                    ' The same independent -30 to 0 rolls as the bomb bands, here with a 7 in 50
                    ' chance.
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "FISTFIGHT!!!" +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 45 To 50
                    pbrMine.Increment(-16)
                    lblOutput.Text = "It's not smart to go without weapons." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radHeal.Checked And radSword.Checked = True Then
            numberofclicks += 1
            ' healnum is 1 to 10, so healing succeeds half the time. The two cases cover every
            ' value, so hmsg and healed are always set before use.
            healnum = r.Next(1, 11)
            Select Case healnum
                Case 1 To 5
                    hmsg = "unsuccessful"
                    healed = False
                Case 6 To 10
                    hmsg = "successful"
                    healed = True
            End Select
            ' The heal is applied before the attack roll, so it is clamped at the bar's Maximum
            ' first and damage comes off after; at 95 with a Maximum of 100, a successful heal
            ' gives 100 and a Case 6 bite leaves 80, not 91.
            If healed = True Then
                pbrMine.Increment(16)
            End If
            num = r.Next(1, 8)
            Dim swordnum As Integer = r.Next(1, 3)
            Dim attackmessage As String
            If swordnum = 1 Then
                attackmessage = "bombs"
            Else
                attackmessage = "shotguns"
            End If
            ' Player damage matches the attack-only sword table, but every dragon hit is halved:
            ' -6 becomes -3, -20 becomes -10 and -16 becomes -8.
            Select Case num
                Case 1, 2
                    pbrMine.Increment(-14)
                    pbrDragon.Increment(-3)
                    lblOutput.Text = "A little old fashioned, aren't we? You should try " + attackmessage + ", they are better." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 3
                    pbrDragon.Increment(-10)
                    lblOutput.Text = "Wow. You just sliced up that dragon like a professional butcher." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 4
                    pbrMine.Increment(-8)
                    pbrDragon.Increment(-10)
                    lblOutput.Text = "That was a double-edged sword." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 5
                    pbrDragon.Increment(-8)
                    lblOutput.Text = "The bravest knights could not have fought as courageosly as you just did!" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 6
                    pbrMine.Increment(-20)
                    lblOutput.Text = "The dragon took a bite out of your sword, and then a bite out of you." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 7
                    pbrMine.Increment(-8)
                    lblOutput.Text = "Swords are sharp." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radHeal.Checked And radShotgun.Checked = True Then
            numberofclicks += 1
            ' The same 1 to 10 roll and even heal chance as the sword heal branch; the Select
            ' covers every value, so hmsg is always set.
            healnum = r.Next(1, 11)
            Select Case healnum
                Case 1 To 5
                    hmsg = "unsuccessful"
                    healed = False
                Case 6 To 10
                    hmsg = "successful"
                    healed = True
            End Select
            If healed = True Then
                pbrMine.Increment(16)
            End If
            num = r.Next(1, 101)
            ' Against the attack-only shotgun table, dragon hits are halved (-6 to -3, -30 to -15,
            ' -4 to -2), and the 64-72 and 73-90 bands become 64-69 at -8 and 70-90 at -5, both
            ' with the same message.
            Select Case num
                Case 1
                    ' A successful heal just above is discarded here, because the value is set to
                    ' 1 regardless.
                    pbrMine.Value = 1
                    lblOutput.Text = "You were about to press the trigger of your shotgun when the dragon launched a fireball at you." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "The chance of this happening to you was 1/100." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 2 To 19
                    pbrMine.Increment(-12)
                    pbrDragon.Increment(-3)
                    lblOutput.Text = "Ouch! That shotgun was more powerful than you thought. It injured your arm and provoked the dragon." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 20 To 34
                    pbrMine.Increment(-18)
                    lblOutput.Text = "Try pointing the shotgun towards the dragon." +
                    vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                    vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 35 To 47
                    pbrDragon.Increment(-15)
                    lblOutput.Text = "Just like chicken." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 48 To 63
                    pbrMine.Increment(-26)
                    pbrDragon.Increment(-3)
                    lblOutput.Text = "Dragons do not like shotguns." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 64 To 69
                    pbrDragon.Increment(-8)
                    lblOutput.Text = "Nice shot! You are a natural with shotguns." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 70 To 90
                    pbrDragon.Increment(-5)
                    lblOutput.Text = "Nice shot! You are a natural with shotguns." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 91 To 100
                    pbrDragon.Increment(-2)
                    lblOutput.Text = "Shotguns are hard to aim." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        ElseIf radHeal.Checked And radBomb.Checked Then
            numberofclicks += 1
            healnum = r.Next(1, 11)
            Select Case healnum
                Case 1 To 5
                    hmsg = "unsuccessful"
                    healed = False
                Case 6 To 10
                    hmsg = "successful"
                    healed = True
            End Select
            If healed = True Then
                pbrMine.Increment(16)
            End If
            num = r.Next(1, 61)
            ' Fixed dragon damage is halved compared with the attack-only bomb branch (-18 becomes
            ' -9, -16 becomes -8). The bands using the random dmgDragon are not halved.
            Select Case num
                Case 1, 2
                    ' As in the attack bomb table both sides are left at 1, which also discards
                    ' any heal applied just above.
                    pbrMine.Value = 1
                    pbrDragon.Value = 1
                    lblOutput.Text = "Nuclear bomb... ;)" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 3 To 7
                    pbrDragon.Increment(-9)
                    lblOutput.Text = "Your grenade landed in the dragon's mouth." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 8 To 26
                    ' The random bands keep the full -30 to 0 dmgDragon, so a heal turn can still
                    ' take up to 30 off the dragon here.
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "Bombs are unpredictable." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 27 To 32
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "Bombs away!" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 33 To 40
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "BOOOOOOOOOOM" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 41 To 50
                    pbrMine.Increment(-4)
                    pbrDragon.Increment(-8)
                    lblOutput.Text = "That dragon is so mad that he is about to EXPLODE. Haha. Get it?" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 51 To 60
                    pbrMine.Increment(-20)
                    lblOutput.Text = "Dragon fireballs are more powerful than bombs." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        Else
            ' Reached by any action and weapon combination not matched above, which includes Heal
            ' with Punch; it resolves the punch table after a heal roll.
            numberofclicks += 1
            healnum = r.Next(1, 11)
            Select Case healnum
                Case 1 To 5
                    hmsg = "unsuccessful"
                    healed = False
                Case 6 To 10
                    hmsg = "successful"
                    healed = True
            End Select
            If healed = True Then
                pbrMine.Increment(16)
            End If
            num = r.Next(1, 51)
            ' Dragon hits in the fixed bands are halved from the attack punch table (-10 to -5,
            ' -12 to -6), while player hits are unchanged and Case 1 still restores both bars to
            ' 100, making any heal irrelevant.
            Select Case num
                Case 1
                    pbrDragon.Value = 100
                    pbrMine.Value = 100
                    lblOutput.Text = "The dragon gave you a fist bump." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 2 To 16
                    pbrDragon.Increment(-5)
                    lblOutput.Text = "Do you like boxing?" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 17 To 23
                    pbrMine.Increment(-16)
                    lblOutput.Text = "Fist versus Dragon. Who will win?" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 24 To 29
                    pbrDragon.Increment(-6)
                    lblOutput.Text = "Punching dragons is the best way to kill them, right?" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 30 To 37
                    pbrMine.Increment(-26)
                    lblOutput.Text = "Why would you fight a dragon with your bare hands? You could get yourself killed!" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 38 To 44
                    ' The random bands are not halved, so up to 30 can come off either side.
                    pbrMine.Increment(dmgMine)
                    pbrDragon.Increment(dmgDragon)
                    lblOutput.Text = "FISTFIGHT!!!" +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
                Case 45 To 50
                    pbrMine.Increment(-16)
                    lblOutput.Text = "It's not smart to go without weapons." +
                        vbCrLf + vbCrLf + "Healing was " + hmsg + "." +
                        vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            End Select
        End If
        'update the health labels
        lblYourHealth.Text = pbrMine.Value & "%"
        ' The labels are read back from the bars after every change, so they show the clamped
        ' values on every path, including the game-ending ones.
        lblDragonHealth.Text = pbrDragon.Value & "%"
        'checking if you have lost or won
        If pbrMine.Value = 0 And pbrDragon.Value = 0 Then
            ' Both at 0 is tested first; otherwise a bomb or fistfight turn that empties both bars
            ' would be reported as a loss. The end message replaces the turn's message.
            lblOutput.Text = "You both died. Nobody wins." +
                vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            ' The next click sees this text and restarts instead of playing a turn.
            btnGo.Text = "Play Again"
        ElseIf pbrMine.Value = 0 Then
            lblOutput.Text = "Oh no! You died." +
                vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            btnGo.Text = "Play Again"
        ElseIf pbrDragon.Value = 0 Then
            ' Reached only when the player still has health, so a turn that empties both bars
            ' counts as a draw rather than a win.
            lblOutput.Text = "You killed the Dragon! Well done." +
                vbCrLf + vbCrLf + "You have pressed the go button " & numberofclicks & " times."
            btnGo.Text = "Play Again"
        End If
    End Sub
End Class
