// Stand-in for a POP3 server: one mailbox, the messages of a Maildir folder (new/ and cur/, as the
// SMTP server stored them), served on a loopback address to one user and password, with the
// commands USER, PASS, STAT, RETR and QUIT of RFC 1939. PASS answers "+OK Mailbox open, N messages",
// the form VelnoVan reads the message count from. Messages are never deleted or moved.
//
//   mono Pop3Server.exe ADDRESS PORT USER PASSWORD MAILDIR
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Pop3Server
{
    public static class Program
    {
        private static string user, password, maildir;

        public static int Main(string[] args)
        {
            IPAddress address;
            int port;
            if (args.Length != 5 || !IPAddress.TryParse(args[0], out address) || !IPAddress.IsLoopback(address)
                || !int.TryParse(args[1], out port))
            {
                Console.Error.WriteLine("usage: Pop3Server LOOPBACK-ADDRESS PORT USER PASSWORD MAILDIR");
                return 2;
            }
            user = args[2];
            password = args[3];
            maildir = args[4];

            var listener = new TcpListener(address, port);
            listener.Start();
            Console.WriteLine("POP3 stand-in on {0}:{1}, serving {2}", address, port, maildir);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        // One session: AUTHORIZATION (USER, PASS), then TRANSACTION (STAT, RETR), QUIT ends either.
        private static void Serve(TcpClient client)
        {
            using (client)
            using (NetworkStream stream = client.GetStream())
            {
                var reader = new StreamReader(stream, Encoding.ASCII);
                string givenUser = null;
                List<string> messages = null;
                try
                {
                    Reply(stream, "+OK POP3 stand-in ready");
                    string line;
                    while ((line = reader.ReadLine()) != null)
                    {
                        int space = line.IndexOf(' ');
                        string command = (space < 0 ? line : line.Substring(0, space)).ToUpperInvariant();
                        string argument = space < 0 ? "" : line.Substring(space + 1);

                        // Only USER, PASS, STAT, RETR and QUIT are recognised here. LIST, DELE,
                        // NOOP and RSET are commands that RFC 1939 requires of every server, but
                        // here they get "-ERR USER and PASS first" before login and "-ERR unknown
                        // command" after it. So QUIT never has an UPDATE step with marked messages
                        // to remove.
                        if (command == "QUIT")
                        {
                            Reply(stream, "+OK bye");
                            return;
                        }
                        if (messages == null)
                        {
                            if (command == "USER")
                            {
                                givenUser = argument;
                                Reply(stream, "+OK send PASS");
                            }
                            else if (command == "PASS" && givenUser != null)
                            {
                                if (givenUser == user && argument == password)
                                {
                                    messages = Maildrop();
                                    Reply(stream, "+OK Mailbox open, " + messages.Count + " messages");
                                }
                                else
                                {
                                    givenUser = null;
                                    Reply(stream, "-ERR invalid user or password");
                                }
                            }
                            else
                                Reply(stream, "-ERR USER and PASS first");
                        }
                        else if (command == "STAT")
                            Reply(stream, "+OK " + messages.Count + " " + messages.Sum(m => new FileInfo(m).Length));
                        else if (command == "RETR")
                        {
                            int number;
                            if (!int.TryParse(argument, out number) || number < 1 || number > messages.Count)
                                Reply(stream, "-ERR no such message");
                            else
                                SendMessage(stream, messages[number - 1]);
                        }
                        else
                            Reply(stream, "-ERR unknown command");
                    }
                }
                catch (IOException)
                {
                    // The client went away.
                }
            }
        }

        // The messages of new/ and cur/, oldest first; message n is the n-th of this list.
        private static List<string> Maildrop()
        {
            return new[] { "new", "cur" }
                .Select(folder => Path.Combine(maildir, folder))
                .Where(Directory.Exists)
                .SelectMany(Directory.GetFiles)
                .OrderBy(File.GetLastWriteTimeUtc).ThenBy(name => Path.GetFileName(name), StringComparer.Ordinal)
                .ToList();
        }

        // "+OK n octets", the message's lines as stored (CRLF, a leading "." doubled), then ".".
        private static void SendMessage(Stream stream, string file)
        {
            byte[] content = File.ReadAllBytes(file);
            Reply(stream, "+OK " + content.Length + " octets");
            var output = new MemoryStream();
            int start = 0;
            while (start < content.Length)
            {
                int end = Array.IndexOf(content, (byte)'\n', start);
                int next = end < 0 ? content.Length : end + 1;
                int length = (end < 0 ? content.Length : end) - start;
                if (length > 0 && content[start + length - 1] == '\r')
                    length--;
                if (length > 0 && content[start] == '.')
                    output.WriteByte((byte)'.');
                output.Write(content, start, length);
                output.Write(new byte[] { 13, 10 }, 0, 2);
                start = next;
            }
            output.Write(new byte[] { (byte)'.', 13, 10 }, 0, 3);
            stream.Write(output.GetBuffer(), 0, (int)output.Length);
        }

        private static void Reply(Stream stream, string line)
        {
            byte[] bytes = Encoding.ASCII.GetBytes(line + "\r\n");
            stream.Write(bytes, 0, bytes.Length);
        }
    }
}
