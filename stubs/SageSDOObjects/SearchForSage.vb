' Stand-in for Sage 50 Accounts' SageSDOObjects library: the SearchForSage form, which lists the
' Sage program folders on this computer, that is each CommonApplicationData\Sage\Accounts\<folder>
' that keeps at least one company folder (ACCDATA). The chosen item's Text is the folder's path.
Namespace SageSDOObjects

    Public Class SearchForSage

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub SearchForSage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Dim Accounts As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Sage", "Accounts")
            If Directory.Exists(Accounts) Then
                Dim ProgramFolders() As String = Directory.GetDirectories(Accounts)
                Array.Sort(ProgramFolders, StringComparer.OrdinalIgnoreCase)
                Array.Reverse(ProgramFolders)
                For Each ProgramFolder As String In ProgramFolders
                    If [Shared].FindAccDataFolders(ProgramFolder, 3).Count > 0 Then ListView1.Items.Add(ProgramFolder)
                Next
            End If
            If ListView1.Items.Count > 0 Then
                ListView1.Items(0).Selected = True
            Else
                LblFound.Text = "No Sage Accounts folders were found on this computer."
            End If
            BtnOK.Enabled = ListView1.Items.Count > 0
        End Sub

        Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
            If ListView1.SelectedItems.Count > 0 Then
                DialogResult = DialogResult.OK
            End If
        End Sub

    End Class

End Namespace
