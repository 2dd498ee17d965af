// Build tool of this repository (not part of the program): lists ALL VB errors of a project (declarations and method bodies),
// or with VBDIAG_FIXPOINT=1 the files to leave out until what is left compiles (the vbproj "Not compiling yet" list).
// usage: vbdiag <project.vbproj> [extra msbuild -p: args...]   -> prints errors, one per line, to stdout
using System.Diagnostics;
using System.Text.Json;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.VisualBasic;

var proj = Path.GetFullPath(args[0]);
var dir = Path.GetDirectoryName(proj);
var tmp = Path.Combine(Path.GetTempPath(), "vbdiag-" + Environment.ProcessId);
var psi = new ProcessStartInfo("dotnet") { RedirectStandardOutput = true, RedirectStandardError = true, WorkingDirectory = dir };
foreach (var a in new[] { "msbuild", proj, "-restore", "-t:Build", "-p:SkipCompilerExecution=true", "-p:ProvideCommandLineArgs=true",
  "-p:BaseIntermediateOutputPath=" + tmp + "/obj/", "-p:OutputPath=" + tmp + "/bin/", "-getItem:VbcCommandLineArgs" }) psi.ArgumentList.Add(a);
foreach (var a in args.Skip(1)) psi.ArgumentList.Add(a);
var p = Process.Start(psi); var so = p.StandardOutput.ReadToEndAsync(); var se = p.StandardError.ReadToEndAsync(); p.WaitForExit();
var outText = so.Result; int js = outText.IndexOf('{');
if (js < 0) { Console.Error.WriteLine(outText + se.Result); return 2; }
var doc = JsonDocument.Parse(outText.Substring(js));
var cl = doc.RootElement.GetProperty("Items").GetProperty("VbcCommandLineArgs").EnumerateArray().Select(x => x.GetProperty("Identity").GetString())
  .Select(a => a.StartsWith("/define:") ? a.Replace("/\"", "\\\"") : a).ToArray(); // msbuild on Unix turns \" into /"
var sdk = Path.GetDirectoryName(typeof(object).Assembly.Location);
var parsed = VisualBasicCommandLineParser.Default.Parse(cl, dir, sdk, null);
foreach (var d in parsed.Errors) Console.WriteLine("cmdline: " + d);
var trees = parsed.SourceFiles.AsParallel().AsOrdered().Select(f => {
  var text = File.ReadAllText(f.Path);
  return VisualBasicSyntaxTree.ParseText(Microsoft.CodeAnalysis.Text.SourceText.From(text, System.Text.Encoding.UTF8), parsed.ParseOptions, f.Path);
}).ToList();
var refs = parsed.MetadataReferences.Select(r => (MetadataReference)MetadataReference.CreateFromFile(r.Reference)).ToList();
var comp = VisualBasicCompilation.Create("X", trees, refs, parsed.CompilationOptions);
if (Environment.GetEnvironmentVariable("VBDIAG_FIXPOINT") == "1") {
  // Drop every file that has an error, until what is left compiles; print the dropped files.
  var removed = new List<string>();
  for (int round = 1; ; round++) {
    var live = comp.SyntaxTrees.ToList();
    var bad = live.AsParallel().Where(t => comp.GetSemanticModel(t).GetDiagnostics().Any(d => d.Severity == DiagnosticSeverity.Error)).ToList();
    Console.Error.WriteLine($"round {round}: {live.Count} files, {bad.Count} with errors");
    if (bad.Count == 0) break;
    comp = comp.RemoveSyntaxTrees(bad);
    removed.AddRange(bad.Select(t => Path.GetRelativePath(dir, t.FilePath)));
  }
  foreach (var d in comp.GetDiagnostics().Where(d => d.Severity == DiagnosticSeverity.Error)) Console.Error.WriteLine("left: " + d);
  foreach (var r in removed.OrderBy(x => x, StringComparer.Ordinal)) Console.WriteLine(r);
  return 0;
}
var diags = trees.AsParallel().SelectMany(t => comp.GetSemanticModel(t).GetDiagnostics()).ToList();
diags.AddRange(comp.GetDeclarationDiagnostics().Where(d => d.Location.SourceTree == null));
int n = 0;
foreach (var d in diags.Where(d => d.Severity == DiagnosticSeverity.Error).Distinct().OrderBy(d => d.Location.SourceTree?.FilePath).ThenBy(d => d.Location.SourceSpan.Start)) {
  var ls = d.Location.GetLineSpan();
  Console.WriteLine($"{Path.GetFileName(ls.Path)}({ls.StartLinePosition.Line + 1},{ls.StartLinePosition.Character + 1}): error {d.Id}: {d.GetMessage()}");
  n++;
}
Console.Error.WriteLine($"{n} errors");
try { Directory.Delete(tmp, true); } catch { }
return n == 0 ? 0 : 1;
