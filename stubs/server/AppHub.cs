// Stands in for the app's server, which can't be had: answers the client's MobileRequests (CommClient.cs) in memory.
using System.Security.Cryptography;
using Microsoft.AspNetCore.SignalR;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Torrobex.Server;

// Same JSON shapes as the client's MobileRequest/MobileResponse (RtcComm.cs). Type comes as a number or a name.
public class MobileRequest
{
    public string? Id { get; set; }
    public JToken? Type { get; set; }
    public Dictionary<string, JToken?> Parameters { get; set; } = new(StringComparer.OrdinalIgnoreCase);
}

public class MobileResponse
{
    public string? Id { get; set; }
    public object? Value { get; set; }
    public ResponseType Type { get; set; }
}

// Numbers as in the client's ServiceMessages.cs. The client also sends GetInvite, GetInviteLinkAndText,
// InvokeRemoveInvites and SignalOffline, absent from its enum: taken here as 17, 18, 4 and 19 or by name.
public enum RequestType
{
    Hello = 0, Goodbye = 2, RemoveInvites = 4, SaveInvite = 5, TransferMessage = 8, SearchUser = 10, Ping = 11,
    GenerateVerificationCode = 15, VerifyCode = 16, Invite = 17, GetInviteLinkIDAndText = 18, WakeMe = 19,
    GetExtendedConfig = 20, SendFeedback = 21, ConnectDesktop = 22
}

public enum ResponseType
{
    ReturnHello = 0, ReturnSaveInvite = 3, ReturnTransferMessage = 4, ReturnSearchUser = 6, InvokeAddInvites = 7,
    InvokeRtcMessage = 8, InvokeRemoveInvites = 9, ReturnPing = 15, ReturnGenerateVerificationCode = 22,
    ReturnVerifyCode = 23, ReturnInvite = 24, ReturnGetInviteLinkAndText = 25, ReturnGetExtendedConfig = 26,
    ReturnFeedback = 27, ReturnConnectDesktop = 28
}

public record AcceptedUser(string Id, bool TestUser);
public record HelloResult(List<object> News, bool CanShowAds, List<AcceptedUser> AcceptedUsers,
    Dictionary<string, HashSet<string>> MustConnects, Dictionary<string, List<JObject>> Invites);
public record ExtendedConfig(List<object> IceServers);
public record InviteLink(string LinkId, string LinkText);
public record Validation(string Code, long Valid);

public static class Log
{
    public static string FilePath = "";
    private static readonly object gate = new();

    public static void Line(string text)
    {
        var line = $"{DateTime.Now:HH:mm:ss} {text}";
        lock (gate)
        {
            Console.WriteLine(line);
            File.AppendAllText(FilePath, line + Environment.NewLine);
        }
    }
}

public class AppHub : Hub
{
    // Host and path that the client's InvitesHelper takes as an invite link.
    private const string InviteBase = "https://www.invites.example/invite/";

    private static readonly object gate = new();
    private static readonly Dictionary<string, HashSet<string>> usersOf = new();        // connection -> user ids
    private static readonly Dictionary<string, HashSet<string>> connectionsOf = new();  // user id -> connections
    private static readonly Dictionary<string, JObject> profiles = new();               // every user that said Hello
    private static readonly Dictionary<string, string> wakeIds = new();                 // user id -> MessageId for wake-ups
    private static readonly Dictionary<string, string> agents = new();                  // user id -> its app's agent (Client header)
    // The key of what the server sends the app encrypted (the app's Crypt.DecryptStringCom).
    private static readonly byte[] comKey = SHA256.HashData(System.Text.Encoding.UTF8.GetBytes("Torrobex.Security.Crypt.Com"));
    private static readonly Dictionary<string, HashSet<string>> mustConnects = new();   // user id -> friends that tried
    private static readonly Dictionary<string, Dictionary<string, (JObject Invite, bool Acked)>> invites = new(); // to -> from
    private static readonly Dictionary<string, JObject> links = new();                  // link id -> inviting user
    private static readonly Dictionary<string, string> codes = new();                   // mail or phone -> code
    private static readonly Dictionary<string, (string User, string Hash, long Valid)> pairings = new(); // code -> desktop pairing

    public override Task OnConnectedAsync()
    {
        Log.Line($"connect {Context.ConnectionId} Client: {Context.GetHttpContext()?.Request.Headers["Client"]}");
        return Task.CompletedTask;
    }

    public override Task OnDisconnectedAsync(Exception? exception)
    {
        lock (gate)
        {
            if (usersOf.Remove(Context.ConnectionId, out var ids))
                foreach (var id in ids) Remove(connectionsOf, id, Context.ConnectionId);
        }
        Log.Line($"disconnect {Context.ConnectionId}");
        return Task.CompletedTask;
    }

    public async Task ReceiveMessage(string message)
    {
        var request = JsonConvert.DeserializeObject<MobileRequest>(message);
        if (request == null) return;
        var p = request.Parameters ?? new();
        var type = request.Type?.Type == JTokenType.Integer ? ((RequestType)(int)request.Type).ToString() : (string?)request.Type;
        var pushes = new List<(IEnumerable<string> To, ResponseType Type, object Value)>();
        (ResponseType Type, object? Value)? reply;

        lock (gate)
        {
            switch (type)
            {
                case "Hello": reply = (ResponseType.ReturnHello, Hello(p)); break;
                case "Goodbye":
                    foreach (var id in p.GetValueOrDefault("Ids")?.ToObject<List<string>>() ?? new())
                    {
                        Remove(usersOf, Context.ConnectionId, id);
                        Remove(connectionsOf, id, Context.ConnectionId);
                    }
                    reply = null;
                    break;
                case "GetExtendedConfig": reply = (ResponseType.ReturnGetExtendedConfig, new ExtendedConfig(new())); break;
                case "Ping": reply = (ResponseType.ReturnPing, null); break;
                case "SaveInvite": reply = (ResponseType.ReturnSaveInvite, SaveInvite(p, pushes)); break;
                case "RemoveInvites" or "InvokeRemoveInvites": AckInvites(p); reply = null; break;
                case "Invite" or "GetInvite": reply = (ResponseType.ReturnInvite, GetInvite(Str(p, "LinkId"))); break;
                case "GetInviteLinkIDAndText" or "GetInviteLinkAndText":
                    reply = (ResponseType.ReturnGetInviteLinkAndText, MakeLink(p.GetValueOrDefault("InviteUser") as JObject)); break;
                case "TransferMessage": reply = (ResponseType.ReturnTransferMessage, Transfer(p.GetValueOrDefault("Data") as JObject, pushes)); break;
                case "SearchUser": reply = (ResponseType.ReturnSearchUser, Search(Str(p, "Query"), Str(p, "User"))); break;
                case "GenerateVerificationCode":
                    reply = (ResponseType.ReturnGenerateVerificationCode, GenerateCode(Str(p, "Mail") ?? Str(p, "Phone"))); break;
                case "VerifyCode": reply = (ResponseType.ReturnVerifyCode, CheckCode(Str(p, "Mail"), Str(p, "Code"))); break;
                case "SendFeedback":
                    Log.Line($"feedback from {Str(p, "Mail")} ({Str(p, "Client")}): {Str(p, "Feedback")}");
                    reply = (ResponseType.ReturnFeedback, true);
                    break;
                case "ConnectDesktop": reply = (ResponseType.ReturnConnectDesktop, ConnectDesktop(Str(p, "User"), Str(p, "Hash"))); break;
                case "WakeMe" or "SignalOffline":
                    foreach (var id in usersOf.GetValueOrDefault(Context.ConnectionId) ?? new())
                        wakeIds[id] = Str(p, "MessageId") ?? "";
                    Log.Line($"offline {Context.ConnectionId}, wake by MessageId {Str(p, "MessageId")}");
                    reply = null;
                    break;
                default: Log.Line($"unknown request type {request.Type}"); reply = null; break;
            }
        }

        foreach (var push in pushes.Where(push => push.To.Any()))
            await Clients.Clients(push.To.ToList()).SendAsync("ReceiveMessage",
                JsonConvert.SerializeObject(new MobileResponse { Type = push.Type, Value = push.Value }));
        if (reply != null && !string.IsNullOrEmpty(request.Id))
            await Clients.Caller.SendAsync("ReceiveMessage",
                JsonConvert.SerializeObject(new MobileResponse { Id = request.Id, Type = reply.Value.Type, Value = reply.Value.Value }));
    }

    private HelloResult Hello(Dictionary<string, JToken?> p)
    {
        var accepted = new List<AcceptedUser>();
        var mustConnect = new Dictionary<string, HashSet<string>>();
        var pending = new Dictionary<string, List<JObject>>();
        foreach (var user in p.GetValueOrDefault("Ids")?.Children<JObject>() ?? Enumerable.Empty<JObject>())
        {
            var id = Str(user, "Id");
            if (string.IsNullOrEmpty(id)) continue;
            profiles[id] = user;
            Add(usersOf, Context.ConnectionId, id);
            Add(connectionsOf, id, Context.ConnectionId);
            wakeIds[id] = Str(p, "MessageId") ?? "";
            agents[id] = Context.GetHttpContext()?.Request.Headers["Client"].ToString().Split('/')[0] ?? "";
            accepted.Add(new(id, false));
            if (mustConnects.Remove(id, out var friends)) mustConnect[id] = friends;
            var waiting = invites.GetValueOrDefault(id)?.Values.Where(i => !i.Acked).Select(i => i.Invite).ToList();
            if (waiting is { Count: > 0 }) pending[id] = waiting;
        }
        Log.Line($"hello {Context.ConnectionId} users {string.Join(", ", accepted.Select(a => a.Id))} device {Str(p, "DeviceId")} ({Str(p, "Client")})");
        return new(new(), false, accepted, mustConnect, pending);
    }

    // An invite from FromUser to each of ToUserIds, kept until the receiver acknowledges it; an answer
    // (accepted or not) also takes the answered invite off the answering user's other connections.
    private bool SaveInvite(Dictionary<string, JToken?> p, List<(IEnumerable<string>, ResponseType, object)> pushes)
    {
        if (p.GetValueOrDefault("FromUser") is not JObject from || Str(from, "Id") is not { } fromId || !Owns(fromId)) return false;
        var answer = Str(from, "InviteType") is not ("1" or "NewInvite");
        foreach (var toId in p.GetValueOrDefault("ToUserIds")?.ToObject<List<string>>() ?? new())
        {
            if (answer && invites.GetValueOrDefault(fromId) is { } mine && mine.Remove(toId, out var answered))
                pushes.Add((Others(fromId), ResponseType.InvokeRemoveInvites,
                    new Dictionary<string, List<JObject>> { [fromId] = new() { answered.Invite } }));
            if (!invites.ContainsKey(toId)) invites[toId] = new();
            invites[toId][fromId] = (from, false);
            pushes.Add((connectionsOf.GetValueOrDefault(toId)?.ToList() ?? new(), ResponseType.InvokeAddInvites,
                new Dictionary<string, List<JObject>> { [toId] = new() { from } }));
        }
        return true;
    }

    private void AckInvites(Dictionary<string, JToken?> p)
    {
        var acks = p.GetValueOrDefault("InvitesToDelete")?.ToObject<Dictionary<string, List<JObject>>>() ?? new();
        foreach (var (userId, list) in acks)
            foreach (var invite in list)
                if (invites.GetValueOrDefault(userId) is { } held && Str(invite, "Id") is { } fromId
                    && held.TryGetValue(fromId, out var entry) && Str(entry.Invite, "InviteType") == Str(invite, "InviteType")
                    && Str(entry.Invite, "TimeTicks") == Str(invite, "TimeTicks"))
                    held[fromId] = (entry.Invite, true);
    }

    private InviteLink? MakeLink(JObject? user)
    {
        if (user == null || string.IsNullOrEmpty(Str(user, "Id"))) return null;
        var linkId = Guid.NewGuid().ToString("N");
        links[linkId] = user;
        return new(linkId, $"{Str(user, "Name")}: {InviteBase}{linkId}");
    }

    private JObject? GetInvite(string? linkId)
    {
        if (linkId == null || !links.TryGetValue(linkId, out var user)) return null;
        var invite = (JObject)user.DeepClone();
        invite["InviteType"] = 1; // NewInvite
        invite["TimeTicks"] = DateTime.UtcNow.Ticks;
        invite["Finished"] = false;
        return invite;
    }

    // RtcMessage: UserId is the receiver, FriendId the sender; handed on unchanged.
    private int Transfer(JObject? data, List<(IEnumerable<string>, ResponseType, object)> pushes)
    {
        const int failed = 0, success = 1, userNotExists = 2;
        if (data == null || Str(data, "UserId") is not { } to || Str(data, "FriendId") is not { } from || !Owns(from)) return failed;
        if (!profiles.ContainsKey(to)) return userNotExists;
        var targets = connectionsOf.GetValueOrDefault(to)?.ToList() ?? new();
        if (targets.Count == 0)
        {
            if (!mustConnects.ContainsKey(to)) mustConnects[to] = new();
            mustConnects[to].Add(from);
            // The push's data (FirebaseCloudMessageService reads it): a friend (WakeUpType 2) wants the user.
            var push = new Dictionary<string, string> { ["user"] = Com(to), ["friend"] = Com(from), ["client"] = Com(agents.GetValueOrDefault(to) ?? ""), ["hello"] = "2" };
            Log.Line($"wake-up for {to} (MessageId {wakeIds.GetValueOrDefault(to)}) from {from}, push {JsonConvert.SerializeObject(push)}");
            return failed;
        }
        pushes.Add((targets, ResponseType.InvokeRtcMessage, data));
        return success;
    }

    private List<JObject> Search(string? query, string? userId)
    {
        query = query?.Trim() ?? "";
        return profiles.Values.Where(u => Str(u, "Id") != userId && query.Length > 0
            && (Str(u, "Id") == query || (Str(u, "Name") is { } name && name != "-" && name.Contains(query, StringComparison.OrdinalIgnoreCase))))
            .ToList();
    }

    private bool GenerateCode(string? address)
    {
        if (string.IsNullOrWhiteSpace(address)) return false;
        codes[address] = RandomNumberGenerator.GetInt32(1000000).ToString("D6");
        Log.Line($"code for {address}: {codes[address]}");
        return true;
    }

    private bool CheckCode(string? address, string? code)
    {
        var ok = address != null && codes.TryGetValue(address, out var sent) && sent == code?.Trim();
        if (ok) codes.Remove(address!);
        Log.Line($"verify {address}: {(ok ? "ok" : "wrong code")}");
        return ok;
    }

    // A pairing code for a desktop, kept with the user and the hash of the password; Valid is its start in ticks.
    private Validation? ConnectDesktop(string? user, string? hash)
    {
        if (user == null || hash == null || !Owns(user)) return null;
        // Six digits with no leading zero: the app keeps the code as a number (Desktop.Code).
        var code = RandomNumberGenerator.GetInt32(100000, 1000000).ToString();
        pairings[code] = (user, hash, DateTime.UtcNow.Ticks);
        Log.Line($"desktop code for {user}: {code}");
        return new(code, pairings[code].Valid);
    }

    // Base64 of a random IV and the AES-CBC cipher text.
    private static string Com(string text)
    {
        using var aes = Aes.Create();
        aes.Key = comKey;
        return Convert.ToBase64String(aes.IV.Concat(aes.EncryptCbc(System.Text.Encoding.UTF8.GetBytes(text), aes.IV)).ToArray());
    }

    private bool Owns(string userId) => usersOf.GetValueOrDefault(Context.ConnectionId)?.Contains(userId) == true;

    private List<string> Others(string userId) =>
        connectionsOf.GetValueOrDefault(userId)?.Where(c => c != Context.ConnectionId).ToList() ?? new();

    private static string? Str(JObject o, string key) => o.GetValue(key, StringComparison.OrdinalIgnoreCase) is JValue v ? (string?)v : null;

    private static string? Str(Dictionary<string, JToken?> p, string key) => p.GetValueOrDefault(key) is JValue v ? (string?)v : null;

    private static void Add(Dictionary<string, HashSet<string>> map, string key, string value)
    {
        if (!map.ContainsKey(key)) map[key] = new();
        map[key].Add(value);
    }

    private static void Remove(Dictionary<string, HashSet<string>> map, string key, string value)
    {
        if (map.TryGetValue(key, out var set) && set.Remove(value) && set.Count == 0) map.Remove(key);
    }
}
