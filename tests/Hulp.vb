Imports System.Runtime.CompilerServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh register copied from las.template, and answers for modal dialogs.
''' </summary>
Public Module Hulp

    ''' <summary>
    ''' The program's default form instances (what its own code writes as F_activa, amenu, …).
    ''' </summary>
    Friend ReadOnly Property Formulieren As Global.mitaro.My.MyProject.MyForms
        Get
            Return Global.mitaro.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Copies las.template (beside mitaro.exe) to a new temp folder as name.las and points
    ''' general's activapath, datapath and cnnString at it, as amenu's open path does.
    ''' </summary>
    Public Function NieuwRegister(Optional naam As String = "test") As String
        Dim map = Path.Combine(Path.GetTempPath(), "mitaro-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(map)
        Dim bestand = Path.Combine(map, naam & ".las")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "las.template"), bestand)
        datapath = map
        activapath = bestand
        cnnString = "Provider=Microsoft.Jet.OleDb.4.0;data source=" & activapath & ""
        Return bestand
    End Function

    ''' <summary>
    ''' Answers every modal dialog that opens while actie runs: antwoord(form) is called for it
    ''' (it may fill fields and click) and, where it leaves the form open, the form closes with
    ''' resultaat.
    ''' </summary>
    Public Sub MetAntwoord(actie As Action, Optional resultaat As DialogResult = DialogResult.OK,
                           Optional antwoord As Action(Of Form) = Nothing)
        Dim gezien As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Mono shows a modal form before its Load ends; while a dialog opened in
                                   ' that Load is up, the form is disabled, so it waits its turn.
                                   If f.Modal AndAlso f.Visible AndAlso f.Enabled AndAlso Not gezien.Contains(f) Then
                                       gezien.Add(f)
                                       If antwoord IsNot Nothing Then antwoord(f)
                                       If f.Visible Then f.DialogResult = resultaat
                                   End If
                               Next
                               gezien.RemoveWhere(Function(f) Not f.Visible)
                           End Sub
        t.Start()
        Try
            actie()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub
End Module
