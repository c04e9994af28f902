Imports System.Runtime.InteropServices
Imports Pinger2012PInvoke.UnsafeNative.Structures

''' <summary>
''' The library's example: calls each SafeNative module once on its command line's input and
''' prints what came back.
''' Use: Pinger2012PInvoke.Example ADDRESS TEXT REGISTRY-VALUE URL FILE
''' </summary>
Module Program
    Sub Main(args As String())
        If args.Length < 5 Then
            Console.WriteLine("Use: Pinger2012PInvoke.Example ADDRESS TEXT REGISTRY-VALUE URL FILE")
            Environment.Exit(2)
        End If
        Dim address As String = args(0), text As String = args(1), value As String = args(2)

        Dim data As Wsadata = Wsadata.CreateInstance()
        Console.WriteLine("wsock32   WSAStartup: {0}, {1}", SafeNative.wsock32.WSAStartup(&H101, data), System.Text.Encoding.ASCII.GetString(data.Szdescription).TrimEnd(Chr(0)))
        Dim ip As Integer = SafeNative.wsock32.inet_addr(address)
        Console.WriteLine("wsock32   inet_addr({0}): {1}", address, ip)

        Dim handle As Integer = SafeNative.icmp.IcmpCreateFile()
        Dim reply As Icmp_Echo_Reply = Icmp_Echo_Reply.CreateInstance()
        Dim replies As Integer = SafeNative.icmp.IcmpSendEcho(handle, ip, text, text.Length, 0, reply, Marshal.SizeOf(reply), 1000)
        Console.WriteLine("icmp      IcmpSendEcho: {0} replies, status {1}, {2} ms, {3} bytes ""{4}""", replies, reply.Status, reply.Roundtriptime, reply.Datasize, reply.Data.TrimEnd(Chr(0)))
        SafeNative.icmp.IcmpCloseHandle(handle)
        Console.WriteLine("wsock32   WSACleanup: {0}", SafeNative.wsock32.WSACleanup())

        Dim size As Integer
        Console.WriteLine("iphlpapi  GetAdaptersInfo: {0}, {1} bytes needed", SafeNative.iphlpapi.GetAdaptersInfo(0, size), size)

        Dim folder As String = New String(Chr(0), 260)
        Dim length As Integer = SafeNative.kernel32.GetSystemDirectoryB(folder, 260)
        Console.WriteLine("kernel32  GetSystemDirectory: {0}", Left(folder, length))
        Dim memory As Integer = SafeNative.kernel32.GlobalAlloc(0, text.Length + 1)
        Dim pointer As Integer = SafeNative.kernel32.GlobalLock(memory)
        Marshal.Copy(System.Text.Encoding.ASCII.GetBytes(text & Chr(0)), 0, New IntPtr(pointer), text.Length + 1)
        Dim copy As String = Space(SafeNative.kernel32.lstrlenA(pointer) + 1)
        SafeNative.kernel32.lstrcpyA(copy, pointer)
        Console.WriteLine("kernel32  lstrlenA {0}, lstrcpyA ""{1}"", GlobalFree {2}", SafeNative.kernel32.lstrlenA(pointer), copy.TrimEnd(Chr(0)), SafeNative.kernel32.GlobalFree(memory))
        Dim started As Date = Date.Now
        SafeNative.kernel32.Sleep(250)
        Console.WriteLine("kernel32  Sleep(250): {0:0} ms", (Date.Now - started).TotalMilliseconds)

        Dim key As Integer
        SafeNative.advapi32.RegOpenKeyEx(&H80000001, "Software\Pinger2012PInvoke", 0, &HF003F, key)
        SafeNative.advapi32.RegSetValueEx(key, "Example", 0, 1, value & Chr(0), value.Length + 1)
        Dim read As String = Space(value.Length + 1)
        Dim readSize As Integer = read.Length
        Console.WriteLine("advapi32  RegQueryValueEx: {0} ""{1}""", SafeNative.advapi32.RegQueryValueEx(key, "Example", 0, 0, read, readSize), read.TrimEnd(Chr(0)))
        SafeNative.advapi32.RegCloseKey(key)

        Console.WriteLine("wininet   DeleteUrlCacheEntry: {0}", SafeNative.wininet.DeleteUrlCacheEntry(args(3)))
        Console.WriteLine("urlmon    URLDownloadToFile: {0}, {1} bytes", SafeNative.urlmon.URLDownloadToFile(0, args(3), args(4), 0, 0), If(IO.File.Exists(args(4)), New IO.FileInfo(args(4)).Length, 0))

        Dim tip As Notifyicondata = Notifyicondata.CreateInstance()
        tip.Cbsize = Marshal.SizeOf(tip)
        tip.Sztip = text
        Console.WriteLine("shell32   Shell_NotifyIcon: {0}", SafeNative.shell32.Shell_NotifyIcon(0, tip))
        Console.WriteLine("shell32   ShellExecute: {0}", SafeNative.shell32.ShellExecute(0, "open", args(3), Nothing, Nothing, 1))
        Console.WriteLine("user32    SetForegroundWindow: {0}", SafeNative.user32.SetForegroundWindow(0))
        Console.WriteLine("winmm     sndPlaySound: {0}", SafeNative.winmm.apisndPlaySound("SystemDefault", 1))
    End Sub
End Module
