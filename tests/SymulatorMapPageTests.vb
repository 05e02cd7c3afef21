Imports System.Diagnostics

''' <summary>
''' The simulator's map page, as embedded in the program, run in headless Chromium (Mono's
''' WebBrowser has no engine). A script appended to the page plays the program's part: it calls
''' the page's functions as SymulatorUDP does and records what the page sends back through
''' window.external; the page then reports one "name=value" line each in a &lt;pre&gt;.
''' </summary>
Public Class SymulatorMapPageTests

    Private Shared Function RunPage(script As String) As Dictionary(Of String, String)
        Dim page As String
        Using s = GetType(Globals).Assembly.GetManifestResourceStream("FPV_manager.symulator_osm.html")
            page = New StreamReader(s).ReadToEnd()
        End Using
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Try
            Dim file = Path.Combine(dir, "page.html")
            System.IO.File.WriteAllText(file, page.Replace("</body>", "<script>" & script & "</script></body>"))
            Dim info As New ProcessStartInfo("/usr/bin/chromium", "--headless --no-sandbox --disable-gpu --disable-background-networking --disable-component-update --disable-sync --no-first-run --user-data-dir=" & Path.Combine(dir, "profile") & " --dump-dom file://" & file)
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Dim p = Process.Start(info)
            p.BeginErrorReadLine()
            Dim dom = p.StandardOutput.ReadToEnd()
            p.WaitForExit(60000)
            Dim result As New Dictionary(Of String, String)
            Dim i = dom.IndexOf("<pre id=""result"">")
            Assert.True(i >= 0, "the page's script did not finish: " & dom)
            For Each line In dom.Substring(i + 17, dom.IndexOf("</pre>", i) - i - 17).Split(ControlChars.Lf)
                Dim kv = line.Split("="c)
                If kv.Length = 2 Then result(kv(0)) = kv(1)
            Next
            Return result
        Finally
            Directory.Delete(dir, True)
        End Try
    End Function

    Private Shared Function Num(s As String) As Double
        Return Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub PageDrawsTrackBaseAndThermalAndSendsTheClickedPointBack()
        Dim r = RunPage("
var got = [];
window.external = { Map_Click: function (lat, lng) { got.push('click=' + lat + ',' + lng); },
                    Map_MouseMove: function (lat, lng) { got.push('move=' + lat + ',' + lng); } };
Initialize(12, 52.2, 21.0, 0);
CreatePlane(21.0, 52.2, 'data:image/png;base64,', 0.7);
ClearPath(); AddToPath(52.2, 21.0, 0); AddToPath(52.201, 21.002, 45);
AddBase(21.01, 52.21, false);
SetThermal(300, 52.2, 21.0, false);
SetCursor('crosshair');
var m = document.getElementById('map'), b = m.getBoundingClientRect();
function mouse(type, target, dx) {
  var e = document.createEvent('MouseEvents');
  e.initMouseEvent(type, true, true, window, 1, 0, 0, b.left + b.width / 2 + dx, b.top + b.height / 2, false, false, false, false, 0, null);
  target.dispatchEvent(e);
}
mouse('mousedown', m, 0); mouse('mouseup', document, 0); mouse('mousemove', m, 40);
got.push('center=' + CenterLat() + ',' + CenterLon() + ',' + Zoom());
got.push('path=' + document.getElementById('path').getAttribute('points'));
got.push('base=' + document.getElementById('base').getAttribute('visibility'));
got.push('thermal=' + document.getElementById('thermal').getAttribute('r'));
got.push('plane=' + document.getElementById('plane').style.transform);
got.push('cursor=' + m.style.cursor);
var pre = document.createElement('pre'); pre.id = 'result'; pre.textContent = got.join('\n');
document.body.appendChild(pre);")

        ' A click in the middle of the map is the map centre, within a pixel (about 25 m here).
        Dim click = r("click").Split(","c)
        Assert.Equal(52.2, Num(click(0)), 3)
        Assert.Equal(21.0, Num(click(1)), 3)
        Assert.True(Num(r("move").Split(","c)(1)) > 21.0)
        Assert.Equal("52.2,21,12", String.Join(",", r("center").Split(","c).Select(Function(v) Math.Round(Num(v), 6).ToString(Globalization.CultureInfo.InvariantCulture))))
        Assert.Equal(2, r("path").Split(" "c).Length)
        Assert.Equal("visible", r("base"))
        ' 300 m across at zoom 12 and latitude 52.2: 23.4 m a pixel, a radius of 6.4 pixels.
        Assert.Equal(6.4, Num(r("thermal")), 1)
        Assert.Equal("rotate(45deg)", r("plane"))
        Assert.Equal("crosshair", r("cursor"))
    End Sub
End Class
