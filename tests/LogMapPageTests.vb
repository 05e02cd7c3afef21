Imports System.Globalization
Imports System.Text.RegularExpressions

' The log map page runs in headless Chromium (Mono's WebBrowser has no engine): a script appended
' to the embedded page calls its functions and writes back what was drawn.
Public Class LogMapPageTests
    ''' <summary>
    ''' Each out.push writes one line, read back by index: 0 window centre, 1 path points, 2 base
    ''' circle, 3 plane after SetPlane, 4 after MovePlane, 5 and 6 the first tile before and after
    ''' SetMap(4), 7 the position reported for a mouse move onto the base, 8 state after Clear, 9 a
    ''' second path and base.
    ''' </summary>
    Private Const Script As String = "<script>
var out = [], got = 'none';
function a(id, n) { return document.getElementById(id).getAttribute(n); }
function tile() { return document.getElementById('tiles').firstChild.getAttributeNS('http://www.w3.org/1999/xlink', 'href'); }
Initialize(12, 52.2, 21, 3);
DefinePlane('data:image/png;base64,iVBORw0KGgo=', 0.7);
Clear();
AddLocation(21, 52.2); AddLocation(21.01, 52.21); AddLocation(21.02, 52.2);
DrawPath();
AddBase(21, 52.2);
SetPlane(52.21, 21.01, 150);
out.push(window.innerWidth / 2 + ',' + window.innerHeight / 2);
out.push(a('path', 'points'));
var c = document.getElementById('bases').firstChild; out.push(c.getAttribute('cx') + ',' + c.getAttribute('cy'));
out.push(a('plane', 'visibility') + ' ' + a('plane', 'transform') + ' ' + document.getElementById('planeTxt').textContent);
MovePlane(2, 90);
out.push(a('plane', 'transform') + ' ' + a('planeImg', 'transform'));
out.push(tile());
SetMap(4);
out.push(tile());
window.external.Map_MouseMove = function (lat, lng) { got = lat + ',' + lng; };
document.getElementById('map').dispatchEvent(new MouseEvent('mousemove', { clientX: c.getAttribute('cx') * 1, clientY: c.getAttribute('cy') * 1 }));
out.push(got);
Clear();
out.push(a('path', 'points') + '|' + document.getElementById('bases').childNodes.length + '|' + a('plane', 'visibility'));
AddLocation(-43.2, -22.9); AddLocation(-43.1, -22.95); AddLocation(-43.15, -23.0);
DrawPath();
AddBase(-43.19, -22.91);
c = document.getElementById('bases').firstChild; out.push(a('path', 'points') + ' ' + c.getAttribute('cx') + ',' + c.getAttribute('cy'));
var pre = document.createElement('pre'); pre.id = 'out'; pre.textContent = out.join('\n'); document.body.appendChild(pre);
</script>"

    ''' <summary>
    ''' The embedded page gets the script before &lt;/body&gt;, is written to a temp folder and
    ''' opened by headless Chromium, whose --dump-dom prints the DOM after scripts have run; the
    ''' script's lines are returned.
    ''' </summary>
    Private Shared Function RunPage() As String()
        Dim page As String
        Using s = GetType(LogViewCtrl).Assembly.GetManifestResourceStream("FPV_manager.logmap_osm.html"), r As New StreamReader(s)
            page = r.ReadToEnd()
        End Using
        Dim dir = Path.Combine(Path.GetTempPath(), "i6map_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim html = Path.Combine(dir, "t.html")
        File.WriteAllText(html, page.Replace("</body>", Script & "</body>"))
        ' The resolver rule maps every host to NOTFOUND, so no tile is fetched and tile addresses
        ' are only read as strings.
        Dim psi As New ProcessStartInfo("/usr/bin/chromium", "--headless --no-sandbox --disable-gpu --disable-background-networking --disable-component-update --disable-sync --no-first-run --host-resolver-rules=""MAP * ~NOTFOUND"" --user-data-dir=" & Path.Combine(dir, "ud") & " --dump-dom file://" & html) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim dom As String
        Using p = Process.Start(psi)
            ' Reading stderr asynchronously keeps a full stderr pipe from stalling Chromium while
            ' stdout is read to the end.
            p.BeginErrorReadLine()
            dom = p.StandardOutput.ReadToEnd()
            p.WaitForExit(60000)
        End Using
        Directory.Delete(dir, True)
        ' Singleline lets the match span the pre's lines; the lazy group stops at the first
        ' </pre>.
        Dim m = Regex.Match(dom, "<pre id=""out"">(.*?)</pre>", RegexOptions.Singleline)
        Assert.True(m.Success, dom)
        ' HtmlDecode undoes escapes in the dumped text, such as the & in tile addresses.
        Return Net.WebUtility.HtmlDecode(m.Groups(1).Value).Split(ControlChars.Lf)
    End Function

    Private Shared Function Pt(s As String) As Double()
        ' Invariant culture, because the page writes '.' as the decimal point.
        Return s.Split(","c).Select(Function(v) Double.Parse(v, CultureInfo.InvariantCulture)).ToArray()
    End Function

    <Fact>
    Public Sub PageDrawsPathBaseAndPlaneAndSwitchesLayers()
        Dim o = RunPage()
        Dim centre = Pt(o(0))
        Dim path = o(1).Split(" "c).Select(AddressOf Pt).ToArray()
        Assert.Equal(3, path.Length)
        ' The path is drawn centred on it, north-east lies right and up; the base on the first point.
        Assert.Equal(centre(0), path(1)(0), 6)
        ' Longitudes 21 and 21.02 lie equally either side of the middle 21.01, so their x values
        ' sum to twice the centre.
        Assert.Equal(centre(0) * 2, path(0)(0) + path(2)(0), 6)
        ' Screen y grows downward: the point at 52.2 lies below the centre and the one at 52.21
        ' above.
        Assert.True(path(0)(0) < centre(0) And path(0)(1) > centre(1) And path(1)(1) < centre(1))
        Assert.Equal(path(0), Pt(o(2)))
        Assert.Equal($"visible translate({o(1).Split(" "c)(1)}) 150", o(3))
        ' MovePlane(2, 90) puts the plane on the third path point and turns only its image.
        Assert.Equal($"translate({o(1).Split(" "c)(2)}) rotate(90)", o(4))
        Assert.Contains("lyrs=y&x=", o(5))
        ' The zoom 12 from Initialize appears in the tile path after the switch.
        Assert.Contains("World_Imagery/MapServer/tile/12/", o(6))
        ' The mouse event's point is whole pixels.
        Dim ll = Pt(o(7))
        Assert.Equal(52.2, ll(0), 3)
        Assert.Equal(21.0, ll(1), 3)
        ' Clear empties the path and the bases and hides the plane.
        Assert.Equal("|0|hidden", o(8))
        ' A path far from the map's first centre (Rio de Janeiro) and its base are drawn in view.
        For Each p In o(9).Split(" "c).Select(AddressOf Pt)
            Assert.InRange(p(0), 0, centre(0) * 2)
            Assert.InRange(p(1), 0, centre(1) * 2)
        Next
    End Sub
End Class
