' Starts the application. It sets the culture, starts logging and messaging, and registers a
' handler for UI-thread exceptions. It then shows an opening screen while initialisation routines
' and the database open run. Finally it runs the main form's message loop. Any exception is logged
' and reported, and DebugLog records the end on both paths.
Imports AR = GrapeCity.ActiveReports
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.TraceLog
Imports PCBank.FBWCommon.MessageService

''' -----------------------------------------------------------------------------
''' <summary>
''' 計算機能（インサート）メインモジュール
''' </summary>
''' -----------------------------------------------------------------------------
Module Main
    <STAThread>
    Public Sub Main()
        Try
            '数字3桁カンマ区切り解除
            Threading.Thread.CurrentThread.CurrentCulture = New NewCultureInfo("ja-JP")
            LogStart()
            DebugLog(vgs_UserID, "開始")
            MsgInit()
            ' Registered before any form exists, so exceptions on the UI thread from here on go to
            ' Application_ThreadException.
            AddHandler Application.ThreadException, AddressOf Application_ThreadException
            Dim f As New FMZ_0001
            f.ShowOpeningScreen()
            System.Windows.Forms.Application.DoEvents()

            Call pfss_Syoki()

            CommonUtil.LoginUserId = vgs_UserID

            '処理ルールファイル読込
            Call pfss_IR_Syoki()
            Call pfss_OpenKinyuDB()

            Dim FMa As New FM_IRM01

            ' Show then Hide loads the main form while the opening screen is still up;
            ' Application.Run makes it visible again.
            FMa.Show()
            FMa.Hide()
            f.HideOpeningScreen()
            System.Windows.Forms.Application.DoEvents()

            ' Blocks until FMa closes. MsgEnd is reached only on normal exit, never from the
            ' Catch.
            Application.Run(FMa)
            MsgEnd()

            DebugLog(vgs_UserID, "終了")
        Catch ex As Exception
            ErrorLog(vgs_UserID, ex)
            DispMsg("予期せぬエラーが発生しました", 16)
            DebugLog(vgs_UserID, "終了")
        End Try
    End Sub
End Module

''' <summary>
''' 数量の文字列を数量に変換の為のクラス
''' </summary>
Public Class NewCultureInfo
    Inherits System.Globalization.CultureInfo

    Public Sub New(ByVal name As String)
        MyBase.New(name)
    End Sub

    ''' <summary>
    ''' Every read returns a fresh GregorianCalendar.
    ''' </summary>
    Public Overrides ReadOnly Property Calendar() As System.Globalization.Calendar
        Get
            Return New System.Globalization.GregorianCalendar()
        End Get
    End Property
End Class
