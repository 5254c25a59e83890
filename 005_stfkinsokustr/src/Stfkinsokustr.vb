''' <summary>
''' Replaces a fixed set of ASCII punctuation characters in a string with full-width or look-alike
''' counterparts, and reports through a flag whether any replacement happened. A caller creates an
''' instance and calls stfkinsokustr with the input and two ByRef variables. The method copies the
''' input into the targetstr field and rewrites that field one character kind at a time, so each
''' check sees the output of the earlier ones.
''' </summary>
Public Class Stfkinsokustr
    Private copyright As String
    Private targetstr As String

    Sub New()
        copyright = "copyright Sample Software Works"
    End Sub

    ''' <summary>
    ''' cvtstatus stays True only when nothing was replaced; in that case cvtstr is left empty
    ''' rather than holding the input. The parameters are untyped, so fromstr must be a string at
    ''' run time for the late-bound Length and Replace calls.
    ''' </summary>
    Sub stfkinsokustr(fromstr, ByRef cvtstr, ByRef cvtstatus)
        cvtstr = ""
        cvtstatus = True '正常に取得
        targetstr = fromstr
        cvtstr = ""

        ' A length drop after removing the character shows that it occurs; for example "a\b" gives
        ' 3 versus 2, so it becomes "a￥b" and status turns False.
        If targetstr.Length <> targetstr.Replace("\", "").Length Then
            cvtstr = targetstr.Replace("\", "￥")
            ' Storing the result back lets later replacements build on it, so cvtstr ends up with
            ' every conversion applied.
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("/", "").Length Then
            cvtstr = targetstr.Replace("/", "／")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace(":", "").Length Then
            cvtstr = targetstr.Replace(":", "：")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace(",", "").Length Then
            cvtstr = targetstr.Replace(",", "，")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace(";", "").Length Then
            cvtstr = targetstr.Replace(";", "；")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("&", "").Length Then
            cvtstr = targetstr.Replace("&", "＆")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("?", "").Length Then
            cvtstr = targetstr.Replace("?", "？")
            targetstr = cvtstr
            cvtstatus = False
        End If
        ' The doubled quote in this literal is a single double-quote character, which is mapped to
        ' the 〃 mark.
        If targetstr.Length <> targetstr.Replace("""", "").Length Then
            cvtstr = targetstr.Replace("""", "〃")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("<", "").Length Then
            cvtstr = targetstr.Replace("<", "＜")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace(">", "").Length Then
            cvtstr = targetstr.Replace(">", "＞")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("|", "").Length Then
            cvtstr = targetstr.Replace("|", "｜")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("'", "").Length Then
            cvtstr = targetstr.Replace("'", "’")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("*", "").Length Then
            cvtstr = targetstr.Replace("*", "＊")
            targetstr = cvtstr
            cvtstatus = False
        End If
        If targetstr.Length <> targetstr.Replace("!", "").Length Then
            cvtstr = targetstr.Replace("!", "！")
            targetstr = cvtstr
            cvtstatus = False
        End If

    End Sub

End Class
