' Loads Settings.dat from the executable's folder into the configurator form and shows it modally,
' quitting with a message if loading fails, then offers to start drateTix2.exe from that same
' folder.
Option Strict On
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports lorleZo

Module Start

    Private DirProgram As String = System.IO.Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)

    Sub Main()

        Using FormConfigurator As New lorleZo.Configurator

            FormConfigurator.SettingsOps = New Settings(Path.Combine(DirProgram, "Settings.dat"))

            ' A failed load exits Main before the dialog shows, so the launch prompt is never
            ' reached.
            If Not FormConfigurator.SettingsOps.Load() Then MessageBox.Show("Error with values in Settings.dat", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) : Exit Sub

            FormConfigurator.ShowDialog()

            ' The settings object is disposed explicitly before the Using block disposes the form.
            FormConfigurator.SettingsOps.Dispose()
            GC.Collect()
            GC.WaitForPendingFinalizers()

        End Using

        If MessageBox.Show("Start drateTix?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Process.Start(DirProgram & "\drateTix2.exe", "")
        End If

    End Sub

End Module
