Imports System.ComponentModel

''' <summary>
''' 処理中の進行状況（モーダル）。渡された DoWork 処理を BackgroundWorker で実行し、ReportProgress の
''' 段階と文字列を表示して、処理が終わると閉じる。処理の e.Result を Result に返す。
''' </summary>
Public Class ProgressDialog
    Private Arg As Object
    Private m_Result As Object

    ''' <summary>
    ''' 処理の結果（DoWork の e.Result。999:内部データエラー）。処理が例外で終わった時は Nothing。
    ''' </summary>
    Public ReadOnly Property Result() As Object
        Get
            Return m_Result
        End Get
    End Property

    Public Sub New(ByVal caption As String, ByVal doWork As DoWorkEventHandler, ByVal argument As Object)

        InitializeComponent()

        Me.Text = caption
        Arg = argument
        AddHandler BackgroundWorker1.DoWork, doWork

    End Sub

    Private Sub ProgressDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        BackgroundWorker1.RunWorkerAsync(Arg)

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        ProgressBar1.Value = e.ProgressPercentage
        Lbl_Msg.Text = CStr(e.UserState)

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' Reading e.Result after an exception in the work throws, so it is read only without one.
        If e.Error Is Nothing Then m_Result = e.Result
        Me.Close()

    End Sub
End Class
