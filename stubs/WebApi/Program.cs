// Stand-in for the identity server (connect/token) and the web API (Instances) that
// WebApiSyncClient talks to: one HttpListener on 127.0.0.1.
// Usage: WebApi PORT DATAFILE CLIENTID CLIENTSECRET
// DATAFILE: one user a line, "username password instanceId instanceId ...".
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Web;

/// <summary>
/// Loads the users once, then answers one request at a time from its form-encoded body. A password
/// grant needs the user's password and one of their instance ids in acr_values. Every issued
/// refresh token goes into an in-memory set, and a refresh grant removes it, so each works once.
/// Access tokens are never stored; Instances checks the form's userName and password instead.
/// </summary>
class Program
{
    static Dictionary<string, string[]> users = new Dictionary<string, string[]>();
    static HashSet<string> refreshTokens = new HashSet<string>();

    static void Main(string[] args)
    {
        foreach (var line in File.ReadAllLines(args[1]).Where(l => l.Trim() != ""))
        {
            var f = line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
            users[f[0]] = f.Skip(1).ToArray();
        }
        var listener = new HttpListener();
        listener.Prefixes.Add("http://127.0.0.1:" + args[0] + "/");
        listener.Start();
        Console.WriteLine("WebApi listening on 127.0.0.1:" + args[0]);
        while (true)
        {
            var ctx = listener.GetContext();
            string body = new StreamReader(ctx.Request.InputStream).ReadToEnd();
            var form = HttpUtility.ParseQueryString(body);
            int status = 200;
            string answer;
            string path = ctx.Request.Url.AbsolutePath.TrimEnd('/');
            if (path.EndsWith("/connect/token"))
                answer = Token(form, args[2], args[3], ref status);
            else if (path.EndsWith("/Instances"))
                answer = Instances(form, ref status);
            else
            {
                status = 404;
                answer = "{\"error\":\"not_found\"}";
            }
            Console.WriteLine(ctx.Request.HttpMethod + " " + path + " " + body + " -> " + status + " " + answer);
            var bytes = Encoding.UTF8.GetBytes(answer);
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = "application/json";
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }
    }

    static bool SignedIn(NameValueCollection form, string userKey)
    {
        string[] user;
        return form[userKey] != null && users.TryGetValue(form[userKey], out user) && user[0] == form["password"];
    }

    static string Token(NameValueCollection form, string clientId, string clientSecret, ref int status)
    {
        string error = null;
        if (form["client_id"] != clientId || form["client_secret"] != clientSecret)
            error = "invalid_client";
        else if (form["grant_type"] == "password")
        {
            if (!SignedIn(form, "username") || !users[form["username"]].Skip(1).Contains(form["acr_values"]))
                error = "invalid_grant";
        }
        else if (form["grant_type"] == "refresh_token")
        {
            if (!refreshTokens.Remove(form["refresh_token"] ?? ""))
                error = "invalid_grant";
        }
        else
            error = "unsupported_grant_type";
        if (error != null)
        {
            status = 400;
            return "{\"error\":\"" + error + "\"}";
        }
        string refreshToken = Guid.NewGuid().ToString("N");
        refreshTokens.Add(refreshToken);
        return "{\"access_token\":\"" + Guid.NewGuid().ToString("N") + "\",\"refresh_token\":\"" + refreshToken + "\",\"expires_in\":3600,\"token_type\":\"Bearer\"}";
    }

    static string Instances(NameValueCollection form, ref int status)
    {
        if (!SignedIn(form, "userName"))
        {
            status = 401;
            return "{\"error\":\"unauthorized\"}";
        }
        return "[" + string.Join(",", users[form["userName"]].Skip(1).Select(id => "{\"Id\":" + id + "}")) + "]";
    }
}
