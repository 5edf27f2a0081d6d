' Patches C source text as it is copied line by line from file number 1 to file number 2. Each
' replacer takes the current input line and a flag. When the line matches a fixed C signature,
' declaration or banner comment, the replacer writes substitute text to file 2, may read further
' lines from file 1 itself, and returns False. Otherwise it returns the flag unchanged and writes
' nothing. The two Find functions reopen file 1 on a fixed path to scan it for calls, so they
' cannot run while file 1 is already open.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Function Trim_Replace(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' This is a prefix match on the first 20 characters, so text after the signature on the
        ' same line is tolerated. The other replacers need an exact whole-line match.
        If Strings.Left(Lineoftext, 20) = "char *trim (char *S)" Then
            ' Discards the 10 lines after the signature, taken to be the old body. If the count
            ' differs from that body's length, old code is left in the output or the code after it
            ' is lost. LineInput raises an error if the input ends first.
            For i As Integer = 1 To 10
                Lineoftext = LineInput(1)
            Next
            PrintLine(2, "char *trim (char *S)")
            PrintLine(2, "{")
            PrintLine(2, "   register int i = strlen(S);")
            PrintLine(2, "   char *strtmp=BCX_TmpStr(i);")
            ' The emitted trim skips leading space, tab, LF, VT and CR, then trailing ones. For "
            ' ab " (length 5), two leading spaces leave i=3 and one trailing space leaves i=2, so
            ' "ab" is copied into a fresh temporary string.
            PrintLine(2, "   while(*S==32 || *S==9 || *S==10 || *S==11 || *S==13)")
            PrintLine(2, "      S++, i--;")
            PrintLine(2, "   while( i>0 && (S[i-1]==32 || S[i-1]==9 || S[i-1]==10 || S[i-1]==11 || S[i-1]==13))")
            PrintLine(2, "      i--;")
            PrintLine(2, "   strtmp=BCX_TmpStr(i);")
            PrintLine(2, "   return (char*)memcpy(strtmp,S,i);")
            PrintLine(2, "}")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function MakeLCaseTBL(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' The matched text has two spaces after "char", which the emitted header does not.
        If Strings.Left(Lineoftext, 26) = "char  *MakeLCaseTbl (void)" Then
            For i As Integer = 1 To 10
                Lineoftext = LineInput(1)
            Next
            PrintLine(2, "char *MakeLCaseTbl (void) {")
            ' Emits a static 257-byte table. Entry n is tolower(n) for every byte value, and index
            ' 256 is a terminator. Every call refills and returns the same buffer.
            PrintLine(2, "   static char tbl[257];")
            PrintLine(2, "   int i; ")
            PrintLine(2, "   for (i = 0; i < 256; i++) {")
            PrintLine(2, "      tbl[i] = tolower(i);")
            PrintLine(2, "   }")
            PrintLine(2, "   tbl[256] = 0;")
            PrintLine(2, "   return tbl;")
            PrintLine(2, "}")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Instr_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Default arguments are C++ only. Writing the prototype without them lets it compile as C.
        If Lineoftext = "int     instr(char*,char*,int=0,int=0);" Then
            PrintLine(2, "int     instr(char*,char*,int,int);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Chr_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Reduces the ten-argument prototype to one int so it matches the body written by
        ' Chr_replace.
        If Lineoftext = "char*   chr(int,int=0,int=0,int=0,int=0,int=0,int=0,int=0,int=0,int=0);" Then
            PrintLine(2, "char*   chr(int);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Mid_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Drops the -1 default length; callers of mid must now pass all three arguments.
        If Lineoftext = "char*   mid (char*, int, int=-1);" Then
            PrintLine(2, "char*   mid (char*, int, int);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Lpad_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Drops the default pad character 32, so callers of lpad must pass it explicitly.
        If Lineoftext = "char*   lpad (char*,int,int=32);" Then
            PrintLine(2, "char*   lpad (char*,int,int);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Chr_replace(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        If Lineoftext = "char *chr (int a,int b,int c,int d,int e,int f,int g,int h,int i,int j)" Then
            ' Skips 15 body lines; the same count rule as in Trim_Replace applies.
            For i As Integer = 1 To 15
                Lineoftext = LineInput(1)
            Next
            PrintLine(2, "char *chr (int a)")
            PrintLine(2, "{")
            ' The emitted chr builds a one-character string: byte a followed by a terminator in a
            ' temporary buffer.
            PrintLine(2, "   register char *strtmp = BCX_TmpStr(11);")
            PrintLine(2, "   strtmp[0] = a;")
            PrintLine(2, "   strtmp[1] = 0;")
            PrintLine(2, "   return strtmp;")
            PrintLine(2, "}")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Left_replace(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        If Lineoftext = "char *left (char *S, int length)" Then
            For i As Integer = 1 To 8
                Lineoftext = LineInput(1)
            Next
            PrintLine(2, "char *left (char *S, int length)")
            PrintLine(2, "{")
            PrintLine(2, "  char *strtmp;")
            PrintLine(2, "  register int tmplen = strlen(S);")
            ' In the emitted left, a length below 1 yields an empty temporary string, and lengths
            ' past the end are clamped. For example, left("hello",3) copies "hel", while
            ' left("hi",5) copies "hi".
            PrintLine(2, "  if(length<1) return BCX_TmpStr(1);")
            PrintLine(2, "  if(length<tmplen) tmplen=length;")
            PrintLine(2, "  strtmp = BCX_TmpStr(tmplen);")
            PrintLine(2, "  return (char*)memcpy(strtmp,S,tmplen);")
            PrintLine(2, "}")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function String_Replace(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        If Lineoftext = "char *string (int count, int a)" Then
            ' Skips 5 lines of the replaced body before writing the new one.
            For i As Integer = 1 To 5
                Lineoftext = LineInput(1)
            Next
            PrintLine(2, "char *string (int count, int a)")
            PrintLine(2, "{")
            PrintLine(2, "  register char *strtmp = BCX_TmpStr(count);")
            ' The buffer is allocated before the count check, so a count below 1 allocates twice
            ' and returns the second, empty string. Otherwise count copies of byte a are written.
            PrintLine(2, "  if(count<1) return BCX_TmpStr(1);")
            PrintLine(2, "  return (char*)memset(strtmp,a,count);")
            PrintLine(2, "}")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Str_upper_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Copies the banner and the two lines after it so the new prototypes land below the banner
        ' block. Add_itoa_declare matches the same banner line.
        If Lineoftext = "//               Standard Prototypes" Then
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            PrintLine(2, "char *strlwr(char *);")
            PrintLine(2, "char *strupr(char *);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Str_upper(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Writes the banner and its next two lines, then appends in-place strupr and strlwr
        ' definitions. Each converts every byte of its argument and returns the same pointer.
        If Lineoftext = "//                 Runtime Functions" Then
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            PrintLine(2, "char *strupr(char *string) {")
            PrintLine(2, "    int i, len;")
            PrintLine(2, "    len = strlen(string);")
            PrintLine(2, "    for (i = 0; i < len; i++) {")
            PrintLine(2, "      if (!isupper(string[i])) {")
            PrintLine(2, "      string[i] = toupper(string[i]);")
            PrintLine(2, "    }")
            PrintLine(2, "  }")
            PrintLine(2, "  return string;")
            PrintLine(2, "}")
            ' Writing vbCrLf through PrintLine gives an empty separator line after the function.
            PrintLine(2, vbCrLf)
            PrintLine(2, "char *strlwr(char *string) {")
            PrintLine(2, "    int i, len;")
            PrintLine(2, "    len = strlen(string);")
            PrintLine(2, "    for (i = 0; i < len; i++) {")
            PrintLine(2, "      if (!islower(string[i])) {")
            PrintLine(2, "      string[i] = tolower(string[i]);")
            PrintLine(2, "    }")
            PrintLine(2, "  }")
            PrintLine(2, "  return string;")
            PrintLine(2, "}")
            PrintLine(2, vbCrLf)
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Add_itoa_declare(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        ' Matches the same banner as Str_upper_declare, copying it and the next two lines before
        ' adding the itoa prototype.
        If Lineoftext = "//               Standard Prototypes" Then
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            PrintLine(2, "char* itoa(int, char*, int);")
            SaveFlag = False
        End If
        Return SaveFlag
    End Function

    Function Add_itoa_code(ByVal Lineoftext As String, ByVal SaveFlag As Boolean)
        If Lineoftext = "//                 Runtime Functions" Then
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            Lineoftext = LineInput(1)
            PrintLine(2, Lineoftext)
            PrintLine(2, "char *itoa(int value, char *string, int radix)")
            PrintLine(2, "{")
            PrintLine(2, "  char tmp[33];")
            PrintLine(2, "  char *tp = tmp;")
            PrintLine(2, "  int i;")
            PrintLine(2, "  unsigned v;")
            PrintLine(2, "  int sign;")
            PrintLine(2, "  char *sp;")
            PrintLine(2, "  // if (radix > 36 || radix <= 1)")
            PrintLine(2, "  //  {")
            PrintLine(2, "  //     __set_errno(EDOM);")
            PrintLine(2, "  //     return 0;")
            PrintLine(2, "  //  }")
            ' In the emitted itoa, only radix 10 gets a minus sign. Other radixes convert the bit
            ' pattern as unsigned, so with a 32-bit int, -1 in radix 16 gives "ffffffff".
            PrintLine(2, "  sign = (radix == 10 && value < 0);")
            PrintLine(2, "  if (sign)")
            PrintLine(2, "    v = -value;")
            PrintLine(2, "  else")
            PrintLine(2, "    v = (unsigned)value;")
            ' Digits are produced least significant first into tmp, and the tp==tmp test makes
            ' zero still yield "0". For -42 in radix 10, tmp holds "24" and the reversal below
            ' writes "-42".
            PrintLine(2, "  while (v || tp == tmp)")
            PrintLine(2, "    {")
            PrintLine(2, "      i = v % radix;")
            PrintLine(2, "      v = v / radix;")
            PrintLine(2, "      if (i < 10)")
            PrintLine(2, "        *tp++ = i+'0';")
            PrintLine(2, "      else")
            PrintLine(2, "        *tp++ = i + 'a' - 10;")
            PrintLine(2, "    }")
            ' A null destination gets a malloc'd buffer sized for the digits, the sign and the
            ' terminator. Otherwise the caller's buffer must be large enough.
            PrintLine(2, "  if (string == 0)")
            PrintLine(2, "  string = (char *)malloc((tp-tmp)+sign+1);")
            PrintLine(2, "  sp = string;")
            PrintLine(2, "  if (sign)")
            PrintLine(2, "    *sp++ = '-';")
            PrintLine(2, "  while (tp > tmp)")
            PrintLine(2, "    *sp++ = *--tp;")
            PrintLine(2, "  *sp = 0;")
            PrintLine(2, "  return string;")
            PrintLine(2, "}")
            PrintLine(2, vbCrLf)
            SaveFlag = False
        End If
        Return SaveFlag
    End Function


    Function FindStrUpperLower()
        Dim ReadStr1 As String
        Dim IsThere1 As Integer
        Dim FoundIt As Boolean = False

        ' Uses file number 1, so file 1 must be closed before this call. It is closed again before
        ' returning.
        FileOpen(1, "C:\Program Files\BCX\Bin\Cat3.c", OpenMode.Input)
        Do Until EOF(1)
            ReadStr1 = LineInput(1)
            ' A plain substring test, so either name found anywhere on a line counts, including
            ' inside comments or string literals. The scan stops at the first hit.
            IsThere1 = InStr(ReadStr1, "strupr(")
            If IsThere1 <> 0 Then
                FoundIt = True
            End If
            IsThere1 = InStr(ReadStr1, "strlwr(")
            If IsThere1 <> 0 Then
                FoundIt = True
            End If
            If FoundIt = True Then
                Exit Do
            End If
        Loop
        FileClose(1)
        Return FoundIt
    End Function

    Function Find_itoa()
        Dim ReadStr1 As String
        Dim IsThere1 As Integer
        Dim FoundIt As Boolean = False

        FileOpen(1, "C:\Program Files\BCX\Bin\Cat3.c", OpenMode.Input)
        Do Until EOF(1)
            ReadStr1 = LineInput(1)
            ' Also matches any longer name ending in "itoa(", since this is a substring test.
            IsThere1 = InStr(ReadStr1, "itoa(")
            If IsThere1 <> 0 Then
                FoundIt = True
            End If
            If FoundIt = True Then
                Exit Do
            End If
        Loop
        FileClose(1)
        Return FoundIt
    End Function


End Class
