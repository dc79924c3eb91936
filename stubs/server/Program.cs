// Stands in for the app's server, which can't be had: starts the SignalR hub /AppHub on 127.0.0.1.
using Torrobex.Server;

// Port as a bare number ("-- 5050") or by "--urls http://127.0.0.1:5050"; 5050 when neither is given.
var port = args.FirstOrDefault(a => int.TryParse(a, out _));
var builder = WebApplication.CreateBuilder(args.Where(a => a != port).ToArray());
if (port != null)
    builder.WebHost.UseUrls($"http://127.0.0.1:{port}");
else if (string.IsNullOrEmpty(builder.Configuration["urls"]))
    builder.WebHost.UseUrls("http://127.0.0.1:5050");

// Codes, feedback and wake-ups go to standard output and to this file ("--log PATH").
Log.FilePath = builder.Configuration["log"] ?? Path.Combine(Path.GetTempPath(), "torrobex-server.log");
builder.Logging.SetMinimumLevel(LogLevel.Warning);
// Profiles in Hello carry pictures as base64, beyond the default 32 KB a message.
builder.Services.AddSignalR(o => o.MaximumReceiveMessageSize = 4 * 1024 * 1024);

var app = builder.Build();
app.MapHub<AppHub>("/AppHub");
app.Lifetime.ApplicationStarted.Register(() => Log.Line($"listening on {string.Join(", ", app.Urls)}/AppHub, log {Log.FilePath}"));
app.Run();
