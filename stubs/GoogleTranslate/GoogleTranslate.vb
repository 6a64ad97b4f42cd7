' Stand-in for the GOOGLE翻譯 web translator (no network here, so it cannot translate): it writes the source text unchanged as the Chinese, English and Indonesian results (ch.txt, en.txt, in.txt in the program folder), the files the callers poll for.
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Windows.Forms

Namespace GOOGLE翻譯
    Public Module MyModule2
        ''' <summary>The text to translate is the calling program's global 翻譯, set just before the call.</summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub 執行翻譯()
            Dim 欄位 = Assembly.GetCallingAssembly().GetTypes().
                Select(Function(t) t.GetField("翻譯", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)).
                FirstOrDefault(Function(f) f IsNot Nothing)
            If 欄位 Is Nothing Then Throw New InvalidOperationException("The calling program has no global 翻譯 to translate.")
            Dim 原文 = Convert.ToString(欄位.GetValue(Nothing))
            For Each 檔名 In {"ch.txt", "en.txt", "in.txt"}
                File.WriteAllText(Path.Combine(Application.StartupPath, 檔名), 原文 & vbCrLf, New UTF8Encoding(False))
            Next
        End Sub
    End Module
End Namespace
