' Implements a DevExpress report whose detail rows come from docRig records. For rows without an
' article id, it blanks every bound label except the article description, using a one-shot label
' handler attached per row. It also shows a header image supplied by setImage and computes the
' totRigoIvato field from the current row's column values.
Option Explicit On

Imports DevExpress.Xpo
Imports System.Math
Imports System.Drawing
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports CALTEVEX.COM.dati


Public Class rptScontrino
    Implements IImageHost

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            Dim currentRow As CALTEVEX.COM.dati.docRig = CType(Me.GetCurrentRow(), CALTEVEX.COM.dati.docRig)
            If currentRow.idArticolo Is Nothing Then
                Dim sBand As DevExpress.XtraReports.UI.DetailBand = CType(sender, DevExpress.XtraReports.UI.DetailBand)
                If sBand IsNot Nothing Then
                    For Each t In sBand.Controls
                        ' The type comparison is exact, so controls derived from XRLabel are not
                        ' matched and keep their text.
                        If t.GetType Is GetType(DevExpress.XtraReports.UI.XRLabel) Then
                            Dim tLabel As DevExpress.XtraReports.UI.XRLabel = CType(t, DevExpress.XtraReports.UI.XRLabel)
                            If tLabel.DataBindings IsNot Nothing Then
                                If tLabel.DataBindings.Count > 0 Then
                                    ' Only the first binding is checked, and the comparison
                                    ' ignores case. The label bound to desArticolo keeps its text,
                                    ' so only the description shows on rows without an article.
                                    If tLabel.DataBindings(0).DataMember.ToUpper <> "desArticolo".ToUpper Then
                                        AddHandler tLabel.BeforePrint, AddressOf bPrint
                                    End If
                                Else
                                    AddHandler tLabel.BeforePrint, AddressOf bPrint
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358967588))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the label's text, then detaches itself. The blanking therefore applies to a single
    ''' printing of the label, and Detail_BeforePrint has to attach it again for each later row that
    ''' has no article.
    ''' </summary>
    Private Sub bPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Try
            Dim l As DevExpress.XtraReports.UI.XRLabel = CType(sender, DevExpress.XtraReports.UI.XRLabel)
            l.Text = String.Empty
            RemoveHandler l.BeforePrint, AddressOf bPrint
        Catch ex As Exception
            ' Outside debug mode the exception is swallowed silently.
            If AppPaths.IsDebugMode Then MsgBox(ResourceStringResolver.GetString(358733807) & ex.Message)
        End Try

    End Sub

    '''<summary>
    '''Setta l'immagine da visualizzare come intestazione.
    '''</summary>
    '''<param name="img">immagine da visualizzare come intestazione</param>
    Public Sub setImage(ByVal img As System.Drawing.Image) Implements IImageHost.setImage

        Try

            Me.XrPictureBox1.Image = img

        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358986952), ex, ResourceStringResolver.GetString(358986779))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' When the first column checked is Nothing, the field is left empty. Otherwise the result is
    ''' total multiplied by one of two column values, rounded to two decimals.
    ''' </summary>
    Private Sub totRigoIvato_GetValue(sender As System.Object, e As DevExpress.XtraReports.UI.GetValueEventArgs) Handles totRigoIvato.GetValue

        If Me.GetCurrentColumnValue(ResourceStringResolver.GetString(358619109)) Is Nothing Then
            e.Value = String.Empty
        Else
            Dim total As Decimal = CType(Me.GetCurrentColumnValue(ResourceStringResolver.GetString(358741827)), Decimal)
            Dim res As Decimal = 0
            ' A positive total uses the first rate column, while zero or negative totals use the
            ' other. For example, total 2 with a value of 1.005 rounds away from zero to 1.01,
            ' giving 2.02.
            If total > 0 Then
                res = System.Math.Round(Me.GetCurrentColumnValue(ResourceStringResolver.GetString(358730424)), 2, MidpointRounding.AwayFromZero)
            Else
                res = System.Math.Round(Me.GetCurrentColumnValue(ResourceStringResolver.GetString(358730682)), 2, MidpointRounding.AwayFromZero)
            End If
            e.Value = total * res
        End If

    End Sub

End Class
