Imports System.Windows.Forms
Imports System.Threading

''' <summary>
''' The whole sequence runs inside Shown on the UI thread and blocks for about 5.7 seconds: 9×40 ms
''' in, 100×50 ms hold, 9×40 ms out.
''' </summary>
Public NotInheritable Class SplashScreen1

#Region "Splash Screen"

    'Custom Splash Screen with Fade In and Fade Out Effects

    'On Form Shown

    Private Sub SplashScreen1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        'Fade in from 10% to 90% Opacity
        '========================================================
        For i As Integer = 10 To 90 Step 10

            ' "/" divides as Double, so 10 gives 0.1; integer "\" would give 0.
            Me.Opacity = i / 100

            'Form Refresh
            Me.Refresh()

            'Set Application to Sleep every 40 ms.
            'eg On first loop, Opacity will be 10%, 
            '=======================================
            System.Threading.Thread.Sleep(40)

        Next

        'Count z down from 1000 by 10
        '===============================

        ' The hold loop runs 1000 down to 10 in steps of 10, which is 100 passes of 50 ms.
        For z As Integer = 1000 To 10 Step -10
            'Showing the Splash Screen
            '=================================================
            System.Threading.Thread.Sleep(50)
        Next

        For j As Integer = 90 To 10 Step -10

            'Set Form Opacity from 90% to 10%
            '=========================================================
            Me.Opacity = j / 100
            ' Shown blocks the message loop, so without Refresh the opacity change would not paint.
            Me.Refresh()

            'Splash Screen Sleep
            '=========================================================
            System.Threading.Thread.Sleep(40)


        Next

        'Show the main window when the program starts
        main_window.Show()

        'Close Splash Screen
        'Note: the main window must show before closing the Splash Screen
        Me.Close()

    End Sub

#End Region

End Class
