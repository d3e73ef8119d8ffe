#Region "Imports..."

Imports System
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms
Imports System.Resources
Imports Microsoft.Win32
Imports Compona.Rendering
Imports Compona.Collections
Imports Compona.SourceCode
Imports Compona.Windows.Forms
Imports Compona.CommonControls.Forms.Popup
Imports Compona.TextEditor.Actions
Imports Compona.Document
Imports Compona.TextEditor
Imports Compona.TextEditor.Selection
Imports Compona.TextEditor.Searching

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Load Keywords for PERL"
    ''' <summary>
    ''' Rebuilds the list from scratch on each call: old entries are cleared, the full Perl set is
    ''' added, and the list is shown at the caret. Declared as a Function with no return type, so it
    ''' returns Object; no result is ever assigned, so callers receive Nothing.
    ''' </summary>
    Public Function PerlKeywords()
        ' Every runtime error in the method is skipped and execution resumes at the next
        ' statement. A failure in one AutoListAdd call therefore does not stop the remaining
        ' entries from loading, and no error reaches the caller.
        On Error Resume Next

        ' Implicit conversion from the active child form to EditDocument. If the child is some
        ' other form type, the conversion fails, the error is skipped, and ActiveDoc keeps the
        ' value it held before.
        ActiveDoc = ActiveMdiChild
        ' Read before the guard below, so when ActiveDoc cannot supply a control this read fails
        ' silently and cp keeps its earlier value.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Compares the current child with the field just set. When the conversion above was
        ' skipped and ActiveDoc still refers to an earlier, different document, the test fails and
        ' that document's list is left alone.
        If ActiveMdiChild Is ActiveDoc Then
            ' Reassigned on every call, so any document filled here picks up the form's shared
            ' image list the first time, even if it never had one.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListAuto

            ' Empties the list first so that after loading it holds just the Perl entries below,
            ' not entries left over from an earlier call or another language.
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' Opens a batch load. Any new entry must be placed between this call and
            ' AutoListEndLoad further down to be part of the batch.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()

            ' List settings are applied before any entries are added, and they stay on the control
            ' after this method returns.
            ActiveDoc.SyntaxBoxControl1.AutoListAutoSelect = True
            ActiveDoc.SyntaxBoxControl1.AutoListSelectedText = ""

            ' Three-string entries pass the function name twice and then a signature. In a
            ' signature, square brackets mark optional arguments and a vertical bar separates
            ' alternative forms; for example, binmode(FILEHANDLE[, DISCIPLINE]) takes one required
            ' handle and an optional discipline. Entries are grouped alphabetically, and every one
            ' passes 10 as its last argument.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("abs", "abs", "abs([VALUE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("accept", "accept", "accept(NEWSOCKET,GENERICSOCKET)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("alarm", "alarm", "alarm([SECONDS])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("atan2", "atan2", "atan2(Y,X)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("bind", "bind", "bind(SOCKET,NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("binmode", "binmode", "binmode(FILEHANDLE[, DISCIPLINE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("bless", "bless", "bless(REF[,CLASSNAME])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("caller", "caller", "caller([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chdir", "chdir", "chdir(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chmod", "chmod", "chmod(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chomp", "chomp", "chomp([VARIABLE | LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chop", "chop", "chop([VARIABLE | LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chown", "chown", "chown(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chr", "chr", "chr([NUMBER])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("chroot", "chroot", "chroot([FILENAME])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("close", "close", "close([FILEHANDLE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("closedir", "closedir", "closedir(DIRHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("connect", "connect", "connect(SOCKET,NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("continue", "continue", "continue(BLOCK)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("cos", "cos", "cos(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("crypt", "crypt", "crypt(PLAINTEXT,SALT)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("dbmclose", "dbmclose", "dbmclose(HASH)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("dbmopen", "dbmopen", "dbmopen(HASH,DBNAME,MASK)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("defined", "defined", "defined([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("delete", "delete", "delete(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("die", "die", "die(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("dump", "dump", "dump([LABEL])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("each", "each", "each(HASH)", 10)

            ' Functions that take no arguments are added with only two strings, the name and the
            ' name followed by empty parentheses. This selects a different AutoListAdd overload
            ' from the three-string entries. The same two-string form recurs for fork, getppid,
            ' time, times and others further down.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endgrent", "endgrent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endhostent", "endhostent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endnetent", "endnetent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endprotoent", "endprotoent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endpwent", "endpwent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("endservent", "endservent()", 10)

            ' The alternative here is between a handle and empty parentheses, all of it optional,
            ' so the signature covers eof FILEHANDLE, eof() and eof with nothing after it.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("eof", "eof", "eof([FILEHANDLE |()])", 10)
            ' eval is added twice with the same name and two different signatures, one taking an
            ' expression and one taking a block. stat further down is added twice in the same way.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("eval", "eval", "eval(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("eval", "eval", "eval(BLOCK)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exec", "exec", "exec([PROGRAM LIST | LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exists", "exists", "exists(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exit", "exit", "exit(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exp", "exp", "exp([EXPR])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fcntl", "fcntl", "fcntl(FILEHANDLE,FUNCTION,SCALAR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fileno", "fileno", "fileno(FILEHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("flock", "flock", "flock(FILEHANDLE,OPERATION)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fork", "fork()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("format", "format()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("formline", "formline", "formline(PICTURE,LIST)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getc", "getc", "getc([FILEHANDLE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getgrent", "getgrent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getgrgid", "getgrgid", "getgrgid(GID)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getgrnam", "getgrnam", "getgrnam(NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("gethostbyaddr", "gethostbyaddr", "gethostbyaddr(ADDR,ADDRTYPE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("gethostbyname", "gethostbyname", "gethostbyname(NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("gethostent", "gethostent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getlogin", "getlogin()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getnetbyaddr", "getnetbyaddr", "getnetbyaddr(ADDR,ADDRTYPE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getnetbyname", "getnetbyname", "getnetbyname(NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getnetent", "getnetent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpeername", "getpeername", "getpeername(SOCKET)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpgrp", "getpgrp", "getpgrp(PID)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getppid", "getppid()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpriority", "getpriority", "getpriority(WHICH,WHO)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getprotobyname", "getprotobyname", "getprotobyname(NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getprotobynumber", "getprotobynumber", "getprotobynumber(NUMBER)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getprotoent", "getprotoent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpwent", "getpwent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpwnam", "getpwnam", "getpwnam(NAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getpwuid", "getpwuid", "getpwuid(UID)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getservbyname", "getservbyname", "getservbyname(NAME,PROTO)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getservbyport", "getservbyport", "getservbyport(PORT,PROTO)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getservent", "getservent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getsockname", "getsockname", "getsockname(SOCKET)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getsockopt", "getsockopt", "getsockopt(SOCKET,LEVEL,OPTNAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("glob", "glob", "glob([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("gmtime", "gmtime", "gmtime(EXPR)", 10)
            ' Three alternatives in one signature: a label, an expression, or an
            ' ampersand-prefixed subroutine name.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("goto", "goto", "goto(LABEL | EXPR | &NAME)", 10)
            ' The two alternatives differ by a comma: the block form is written BLOCK LIST with no
            ' comma, while the expression form is EXPR,LIST. map below uses the same pair.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("grep", "grep", "grep([BLOCK LIST | EXPR,LIST])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("hex", "hex", "hex([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("import", "import", "import()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("index", "index", "index(STR,SUBSTR[,POSITION])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("int", "int", "int([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ioctl", "ioctl", "ioctl(FILEHANDLE,FUNCTION,SCALAR)", 10)


            ActiveDoc.SyntaxBoxControl1.AutoListAdd("join", "join", "join(EXPR,LIST)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("keys", "keys", "keys(HASH)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("kill", "kill", "kill(SIGNAL, LIST)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("last", "last", "last([LABEL])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lc", "lc", "lc([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lcfirst", "lcfirst", "lcfirst([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length", "length", "length([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("link", "link", "link(OLDFILE,NEWFILE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("listen", "listen", "listen(SOCKET,QUEUESIZE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("local", "local", "local(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("localtime", "localtime", "localtime(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lock", "lock", "lock()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("log", "log", "log([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lstat", "lstat", "lstat([FILEHANDLE | EXPR])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("map", "map", "map([BLOCK LIST | EXPR,LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("mkdir", "mkdir", "mkdir(FILENAME[,MASK])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("msgctl", "msgctl", "msgctl(ID,CMD,ARG)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("msgget", "msgget", "msgget(KEY,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("msgrcv", "msgrcv", "msgrcv(ID,VAR,SIZE,TYPE,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("msgsnd", "msgsnd", "msgsnd(ID,MSG,FLAGS)", 10)
            ' The optional part begins with a colon, so attributes follow the declared expression
            ' after a colon inside the brackets.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("my", "my", "my(EXPR [: ATTRIBUTES])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("next", "next", "next([LABEL])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("no", "no", "no(Module LIST)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("oct", "oct", "oct([EXPR])", 10)
            ' The optional group holds two alternatives after the handle: a mode followed by a
            ' list, or a single expression. open(FILEHANDLE) alone also matches.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("open", "open", "open(FILEHANDLE[,MODE,LIST | ,EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("opendir", "opendir", "opendir(DIRHANDLE,EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ord", "ord", "ord(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("our", "our", "our(EXPR)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pack", "pack", "pack(TEMPLATE,LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("package", "package", "package([NAMESPACE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pipe", "pipe", "pipe(READHANDLE,WRITEHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pop", "pop", "pop([ARRAY])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pos", "pos", "pos([SCALAR])", 10)
            ' Nested brackets: the whole argument group is optional, and inside it the handle is
            ' optional before the list, so print, print LIST and print FILEHANDLE LIST all fit.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("print", "print", "print([[FILEHANDLE] LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("printf", "printf", "printf([FILEHANDLE] FORMAT, LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("prototype", "prototype", "prototype(FUNCTION)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("push", "push", "push(ARRAY,LIST)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("quotemeta", "quotemeta", "quotemeta([EXPR])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rand", "rand", "rand([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("read", "read", "read(FILEHANDLE,SCALAR,LENGTH[,OFFSET])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("readdir", "readdir", "readdir(DIRHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("readline", "readline", "readline(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("readlink", "readlink", "readlink([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("readpipe", "readpipe", "readpipe(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("recv", "recv", "recv(SOCKET,SCALAR,LENGTH,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("redo", "redo", "redo([LABEL])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ref", "ref", "ref([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rename", "rename", "rename(OLDNAME,NEWNAME)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("require", "require", "require([VERSION | EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("reset", "reset", "reset([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("return", "return", "return([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("reverse", "reverse", "reverse(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rewinddir", "rewinddir", "rewinddir(DIRHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rindex", "rindex", "rindex(STR,SUBSTR[,POSITION])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rmdir", "rmdir", "rmdir([FILENAME])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("scalar", "scalar", "scalar(EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("seek", "seek", "seek(FILEHANDLE,POSITION,WHENCE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("seekdir", "seekdir", "seekdir(DIRHANDLE,POS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("select", "select", "select([FILEHANDLE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("semctl", "semctl", "semctl(ID,SEMNUM,CMD,ARG)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("semget", "semget", "semget(KEY,NSEMS,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("semop", "semop", "semop(KEY,OPSTRING)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("send", "send", "send(SOCKET,MSG,FLAGS[,TO])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setgrent", "setgrent", "setgrent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sethostent", "sethostent", "sethostent(STAYOPEN)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setnetent", "setnetent", "setnetent(STAYOPEN)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setpgrp", "setpgrp", "setpgrp(PID,PGRP)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setpriority", "setpriority", "setpriority(WHICH,WHO,PRIORITY)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setprotoent", "setprotoent", "setprotoent(STAYOPEN)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setpwent", "setpwent()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setservent", "setservent", "setservent(STAYOPEN)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setsockopt", "setsockopt", "setsockopt(SOCKET,LEVEL,OPTNAME,OPTVAL)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shift", "shift", "shift([ARRAY])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shmctl", "shmctl", "shmctl(ID,CMD,ARG)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shmget", "shmget", "shmget(KEY,SIZE,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shmread", "shmread", "shmread(ID,VAR,POS,SIZE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shmwrite", "shmwrite", "shmwrite(ID,STRING,POS,SIZE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shutdown", "shutdown", "shutdown(SOCKET,HOW)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sin", "sin", "sin([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sleep", "sleep", "sleep([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("socket", "socket", "socket(SOCKET,DOMAIN,TYPE,PROTOCOL)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("socketpair", "socketpair", "socketpair(SOCKET1,SOCKET2,DOMAIN,TYPE,PROTOCOL)", 10)
            ' Three alternatives: a plain list, a subroutine name before the list, or a block
            ' before the list, with no comma in the last two.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sort", "sort", "sort(LIST | SUBNAME LIST | BLOCK LIST)", 10)
            ' Each nested bracket depends on the one outside it. splice(ARRAY,OFFSET) and
            ' splice(ARRAY,OFFSET,LENGTH) fit the signature, but LENGTH cannot be given without
            ' OFFSET, nor LIST without LENGTH.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("splice", "splice", "splice(ARRAY[,OFFSET[,LENGTH[,LIST]]])", 10)
            ' Every argument is optional, and each inner one needs the outer ones: a limit needs
            ' both a pattern and an expression before it.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("split", "split", "split([/PATTERN/[,EXPR[,LIMIT]]])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sprintf", "sprintf", "sprintf(FORMAT, LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sqrt", "sqrt", "sqrt([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("srand", "srand", "srand([EXPR])", 10)
            ' Added twice under the same name, once for a handle and once for an optional
            ' expression.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("stat", "stat", "stat(FILEHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("stat", "stat", "stat([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("study", "study", "study([SCALAR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sub", "sub", "sub(BLOCK | NAME | NAME BLOCK)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("substr", "substr", "substr(EXPR[,OFFSET[,LENGTH[,REPLACEMENT]]])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("symlink", "symlink", "symlink(OLDFILE,NEWFILE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("syscall", "syscall", "syscall(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sysopen", "sysopen", "sysopen(FILEHANDLE,FILENAME,MODE[,PERMS])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sysread", "sysread", "sysread(FILEHANDLE,SCALAR,LENGTH[,OFFSET])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sysseek", "sysseek", "sysseek(FILEHANDLE,POSITION,WHENCE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("system", "system", "system([PROGRAM ]LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("syswrite", "syswrite", "syswrite(FILEHANDLE,SCALAR[,LENGTH[,OFFSET]])", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("tell", "tell", "tell([FILEHANDLE])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("telldir", "telldir", "telldir(DIRHANDLE)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("tie", "tie", "tie(VARIABLE,CLASSNAME,LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("tied", "tied", "tied(VARIABLE)", 10)
            ' time and times use the two-string form because they take no arguments.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("time", "time()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("times", "times()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("truncate", "truncate", "truncate(FILEHANDLE | EXPR,LENGTH)", 10)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("uc", "uc", "uc([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ucfirst", "ucfirst", "ucfirst([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("umask", "umask", "umask([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("undef", "undef", "undef([EXPR])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("unlink", "unlink", "unlink([LIST])", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("unpack", "unpack", "unpack(TEMPLATE,EXPR)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("unshift", "unshift", "unshift(ARRAY,LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("untie", "untie", "untie(VARIABLE)", 10)
            ' Five alternatives are listed from the fullest form down to a bare version, so the
            ' entry spans both module imports and version checks.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("use", "use", "use(Module VERSION LIST | Module VERSION | Module LIST | Module | VERSION)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("utime", "utime", "utime(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("values", "values", "values(HASH)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("vec", "vec", "vec(EXPR,OFFSET,BITS)", 10)

            ' wait and wantarray take no arguments but use the three-string form, with the empty
            ' call as their signature.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("wait", "wait", "wait()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("waitpid", "waitpid", "waitpid(PID,FLAGS)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("wantarray", "wantarray", "wantarray()", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("warn", "warn", "warn(LIST)", 10)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("write", "write", "write([FILEHANDLE | EXPR])", 10)

            ' Closes the batch opened by AutoListBeginLoad. The list is positioned and shown only
            ' after this, once every entry is in.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()

            ' A new TextPoint built from the caret's current X and Y, not the caret object itself.
            ' For a caret at X 4, Y 12, the list is anchored at (4, 12). The caret is read again
            ' here rather than taken from cp.
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ' Shown last, after loading and positioning, so the popup opens with its full contents
            ' at the caret.
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If

    End Function
#End Region

#Region "function executes by clicking on create javascrpt code button"

    ''' <summary>
    ''' Opens the whole JavaScript list in the active document.
    ''' </summary>
    Private Sub JavaScriptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JavaScriptButton.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        If ActiveMdiChild Is ActiveDoc Then ActiveDoc.JavaScriptAll()
    End Sub

#End Region

#Region "function execute by button clicking"
    ''' <summary>
    ''' Delegates to JScriptKeywords on the same form. Unlike the JavaScript handler, it reads no
    ''' document field itself before the call.
    ''' </summary>
    Private Sub ButtonJScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJScript.Click
        JScriptKeywords()
    End Sub
#End Region

End Class
