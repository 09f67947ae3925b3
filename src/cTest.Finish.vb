' Only the first call does any work. That call collects the start and finish times, the student
' id, the time used, the answer counts, the joined answers and the result into a map, and writes
' the map to the training document. It then stops the timers, lets the form close and shows a pass
' or fail summary.
Partial Public Class cTest
    Inherits System.Windows.Forms.Form

    Private Async Sub FinishTest()
        ' The finished flag makes any later call return at once, so results are sent once even if
        ' a timer or button fires again.
        If finished Then
            Exit Sub
        Else
            finished = True
        End If
        finishMap = New Dictionary(Of String, Object)
        finishMap.Add("start", start)
        finishMap.Add("finish", Now.Year & "-" & Now.Month.ToString("00") & "-" & Now.Day.ToString("00") & "  " & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & ":" & Now.Second.ToString("00"))
        finishMap.Add("id", FS.studentDoc.Id)
        finishMap.Add("test", test)
        ' Time used is the full allowance minus the time left; for example, 3600 and 600 give
        ' 3000.
        finishMap.Add("time", timeFull - time)
        finishMap.Add("right", GetRight())
        finishMap.Add("wrong", GetWrong())
        finishMap.Add("noAnswer", GetNoAnswer())
        finishMap.Add("answer", String.Join("_", testAnswerList))
        finishMap.Add("result", GetResult())
        Try
            ' The dotted field path updates only this student's entry. If the write fails, a
            ' message is shown and the closing steps below still run.
            Await FS.db.Collection("training").Document(id).UpdateAsync("examResult" & type & "." & FS.studentDoc.Id, finishMap)
            MsgBox("Мэдээлэл илгээгдлээ.")
        Catch ex As Exception
            MsgBox("Мэдээлэл илгээгдсэнгүй. Интернэт холболтоо шалгана уу!")
        End Try

        tmrTime.Stop()
        tmrCheck.Stop()
        tmrImage.Stop()
        closeAble = True
        TopMost = False
        lblFinish.Enabled = False
        lblPostpone.Enabled = False
        lblConfirm.Enabled = False
        SetEnabled()
        ' The pass mark is the value in Values at the same index that "min" has in Keys.
        MsgBox("Шалгалтаа амжилттай өгсөн танд баярлалаа. " & vbCrLf _
               & If(rightCount >= trainingDoc.Values(trainingDoc.Keys.ToList.IndexOf("min")), "Танд баяр хүргэе. Та шалгалтандаа тэнцлээ.", "Таны зөв хариулсан тоо хангалттай биш тул тэнцсэнгүй.") _
               & vbCrLf & vbCrLf & "Зөв хариулсан: " & rightCount & vbCrLf _
               & "Буруу хариулсан: " & wrongCount & vbCrLf _
               & "Хариулаагүй: " & noCount & vbCrLf & vbCrLf _
               & "Тэнцэх доод хэмжээ: " & trainingDoc.Values(trainingDoc.Keys.ToList.IndexOf("min")))
    End Sub

End Class
