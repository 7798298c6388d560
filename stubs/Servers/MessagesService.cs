// Part of the stand-in servers (see Program.cs): the messages server. It keeps real state (users
// with passwords and UIDs, devices, friends, presence, messages, files), computes every answer
// from it, and saves it in its data folder (store.xml, files/) after each call, so registered
// users survive a restart. Row shapes are the ones the client reads: message headers Subject,
// Sender, SentDate, ID, MessageType, Importance, AdditionalData, ExpirationTime, Advertisment
// (the full message adds Body); users UID, Name, LastAccess (null = never seen), FirstName,
// LastName, Country; devices DeviceName first. There is no ad service: Advertisment is a blank page.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Serialization;

namespace Servers
{
    public class User
    {
        public long UID;
        public string Name, Password, FirstName, LastName, Country;
        public DateTime? LastAccess;
        public List<long> Friends = new List<long>();
    }

    public class Device
    {
        public string Owner, Name;
        public short Type;
        public int Priority;
    }

    public class Message
    {
        public long ID;
        public string Type, Recipient, Device, Sender, Subject, Body, AdditionalData;
        public DateTime SentDate, ExpirationTime;
        public short Importance;
        public List<string> ReportedBy = new List<string>();
        public List<string> Files = new List<string>();
    }

    public class Store
    {
        public long LastUID, LastMessageID;
        public List<User> Users = new List<User>();
        public List<Device> Devices = new List<Device>();
        public List<Message> Messages = new List<Message>();
    }

    class MessagesService
    {
        const string BlankAd = "about:blank";
        readonly string storeFile, filesFolder;
        readonly XmlSerializer serializer = new XmlSerializer(typeof(Store));
        readonly Store store = new Store();

        public MessagesService(string dataFolder)
        {
            storeFile = Path.Combine(dataFolder, "store.xml");
            filesFolder = Path.Combine(dataFolder, "files");
            Directory.CreateDirectory(filesFolder);
            if (File.Exists(storeFile))
                using (var reader = File.OpenRead(storeFile)) store = (Store)serializer.Deserialize(reader);
        }

        public object[] Invoke(Soap.Request r)
        {
            lock (store)
            {
                object[] answer = Answer(r);
                using (var writer = File.Create(storeFile)) serializer.Serialize(writer, store);
                return answer;
            }
        }

        object[] Answer(Soap.Request r)
        {
            switch (r.Operation)
            {
                case "RegisterNewUser":
                    {
                        string name = r.Text("userName");
                        if (FindUser(name) != null) return r.Result(false, "MSG", "The user name " + name + " is taken");
                        store.Users.Add(new User { UID = ++store.LastUID, Name = name, Password = r.Text("PW"), FirstName = r.Text("FirstName"), LastName = r.Text("LastName") });
                        store.Devices.Add(new Device { Owner = name, Name = r.Text("DeviceDescription"), Type = (short)r.Number("DeviceType"), Priority = 1 });
                        return r.Result(true, "MSG", "");
                    }
                case "AuthenticateUser":
                    {
                        User user = FindUser(r.Text("userName"));
                        return r.Result(user != null && user.Password == r.Text("PW") ? user.UID : 0L);
                    }
                case "UpdateCode":
                    {
                        User user = FindUser(r.Text("userName"));
                        if (user == null || user.Password != r.Text("oldCode")) return r.Result(false, "MSG", "The old password is incorrect");
                        user.Password = r.Text("newCode");
                        return r.Result(true, "MSG", "");
                    }
                case "RegisterDevice":
                    {
                        string owner = r.Text("userName"), name = r.Text("DeviceName");
                        if (FindUser(owner) == null) return r.Result(false, "msg", "Unknown user " + owner);
                        if (FindDevice(owner, name) != null) return r.Result(false, "msg", "The device name " + name + " is taken");
                        store.Devices.Add(new Device { Owner = owner, Name = name, Type = (short)r.Number("deviceType"), Priority = (int)r.Number("Priority") });
                        return r.Result(true, "msg", "");
                    }
                case "GetAllDevices":
                    {
                        var table = new DataTable("Devices");
                        table.Columns.Add("DeviceName");
                        table.Columns.Add("DeviceType", typeof(short));
                        table.Columns.Add("Priority", typeof(int));
                        foreach (Device d in store.Devices.Where(d => Same(d.Owner, r.Text("userName"))))
                            table.Rows.Add(d.Name, d.Type, d.Priority);
                        return r.Result(Wrap(table));
                    }
                case "hasMessages":
                    return r.Result(Unreported(Seen(FindUser(r.Text("userName"))), r.Text("DeviceDescription")).Any());
                case "SecuredHandshake":
                    {
                        User user = FindUser(r.Text("UserID"));
                        if (user == null || user.Password != r.Text("Password")) throw new Soap.Fault("Incorrect user or password");
                        return r.Result(Headers(Unreported(Seen(user), r.Text("DeviceDescription")), false));
                    }
                case "HeaderReport":
                    foreach (string id in r.Items("MSGUID"))
                        Report(long.Parse(id), r.Text("DeviceDescription"));
                    return r.Result(true);
                case "MessagesReport":
                    return r.Result(Report(r.Number("MSGUID"), r.Text("DeviceDescription")));
                case "GetFullMessage":
                    return r.Result(Headers(new[] { FindMessage(r.Number("MSGUID")) }, true));
                case "DeleteMessage":
                    return r.Result(store.Messages.RemoveAll(m => m.ID == r.Number("msgID")) > 0);
                case "SendMessage":
                case "SendMessageToDevice":
                    {
                        User recipient = FindUser(r.Text("Recipient"));
                        if (recipient == null) throw new Soap.Fault("Unknown recipient " + r.Text("Recipient"));
                        string device = r.Text("DeviceName");
                        if (r.Operation == "SendMessageToDevice" && FindDevice(recipient.Name, device) == null)
                            throw new Soap.Fault(recipient.Name + " has no device " + device);
                        var message = new Message
                        {
                            ID = ++store.LastMessageID, Type = r.Text("MessageType"), Recipient = recipient.Name, Device = device,
                            Sender = r.Text("SenderName"), Subject = r.Text("Subject"), Body = Join(r.Items("Body")),
                            AdditionalData = Join(r.Items("AdditionalData")), SentDate = DateTime.Now,
                            ExpirationTime = r.Date("ExpirationTime"), Importance = (short)r.Number("Importance")
                        };
                        store.Messages.Add(message);
                        return r.Result(message.ID);
                    }
                case "AttachFilesToMessage":
                    {
                        Message message = FindMessage(r.Number("MessageID"));
                        string[] files = r.Items("FilesID").Where(f => !string.IsNullOrEmpty(f)).ToArray(), unknown = files.Where(f => !File.Exists(FilePath(f))).ToArray();
                        message.Files.AddRange(files.Except(unknown));
                        return r.Result(unknown.Length == 0, "ErrMessage", unknown.Length == 0 ? "" : "Unknown files: " + string.Join(", ", unknown));
                    }
                case "GetAllUsers":
                    return r.Result(Users(store.Users));
                case "FindPerson":
                    {
                        var like = new Regex("^" + Regex.Escape(r.Text("UID")).Replace("%", ".*").Replace("_", ".") + "$", RegexOptions.IgnoreCase);
                        return r.Result(Users(store.Users.Where(u => like.IsMatch(u.Name))));
                    }
                case "GetFriends":
                    return r.Result(Friends(FindUser(r.Text("userName"))));
                case "AddFriend":
                    {
                        User user = FindUser(r.Number("UID")), friend = FindUser(r.Number("FID"));
                        if (friend.UID != user.UID && !user.Friends.Contains(friend.UID)) user.Friends.Add(friend.UID);
                        return r.Result(Friends(user));
                    }
                case "RemoveFriend":
                    {
                        User user = FindUser(r.Number("UID")), friend = FindUser(r.Text("FriendName"));
                        if (friend != null) user.Friends.Remove(friend.UID);
                        return new object[0];
                    }
                case "SetDevicePriority":
                    {
                        User user = Seen(FindUser(r.Number("UID")));
                        foreach (Device d in store.Devices.Where(d => Same(d.Owner, user.Name)))
                            d.Priority = Same(d.Name, r.Text("Device")) ? 1 : 2;
                        return r.Result(r.Text("Device"));
                    }
                case "UploadFile":
                    {
                        string name = Path.GetFileName(r.Text("fileName"));
                        File.WriteAllBytes(FilePath(name), r.Bytes("buffer"));
                        return r.Result(name);
                    }
                case "RemoveSavedFile":
                    {
                        bool exists = File.Exists(FilePath(r.Text("fileName")));
                        if (exists) File.Delete(FilePath(r.Text("fileName")));
                        return r.Result(exists);
                    }
                case "DownLoadFile":
                    if (!File.Exists(FilePath(r.Text("fileName")))) throw new Soap.Fault("Unknown file " + r.Text("fileName"));
                    return r.Result(File.ReadAllBytes(FilePath(r.Text("fileName"))));
            }
            throw new Soap.Fault("Unknown operation " + r.Operation);
        }

        static bool Same(string a, string b)
        {
            return string.Equals(a, b, StringComparison.OrdinalIgnoreCase);
        }

        static string Join(string[] items)
        {
            return string.Join(Environment.NewLine, items.Where(i => i != null));
        }

        string FilePath(string name)
        {
            return Path.Combine(filesFolder, Path.GetFileName(name));
        }

        User FindUser(string name)
        {
            return store.Users.FirstOrDefault(u => Same(u.Name, name));
        }

        User FindUser(long uid)
        {
            User user = store.Users.FirstOrDefault(u => u.UID == uid);
            if (user == null) throw new Soap.Fault("Unknown user " + uid);
            return user;
        }

        Device FindDevice(string owner, string name)
        {
            return store.Devices.FirstOrDefault(d => Same(d.Owner, owner) && Same(d.Name, name));
        }

        Message FindMessage(long id)
        {
            Message message = store.Messages.FirstOrDefault(m => m.ID == id);
            if (message == null) throw new Soap.Fault("Unknown message " + id);
            return message;
        }

        static User Seen(User user)
        {
            if (user == null) throw new Soap.Fault("Unknown user");
            user.LastAccess = DateTime.Now;
            return user;
        }

        IEnumerable<Message> Unreported(User user, string device)
        {
            return store.Messages.Where(m => Same(m.Recipient, user.Name) && (m.Device == null || Same(m.Device, device)) && !m.ReportedBy.Any(d => Same(d, device))).ToList();
        }

        bool Report(long id, string device)
        {
            Message message = store.Messages.FirstOrDefault(m => m.ID == id);
            if (message != null && !message.ReportedBy.Any(d => Same(d, device))) message.ReportedBy.Add(device);
            return message != null;
        }

        static DataSet Wrap(DataTable table)
        {
            var data = new DataSet();
            data.Tables.Add(table);
            return data;
        }

        static DataSet Headers(IEnumerable<Message> messages, bool withBody)
        {
            var table = new DataTable("Messages");
            table.Columns.Add("Subject");
            table.Columns.Add("Sender");
            table.Columns.Add("SentDate", typeof(DateTime));
            table.Columns.Add("ID", typeof(long));
            table.Columns.Add("MessageType");
            table.Columns.Add("Importance", typeof(short));
            table.Columns.Add("AdditionalData");
            table.Columns.Add("ExpirationTime", typeof(DateTime));
            table.Columns.Add("Advertisment");
            if (withBody) table.Columns.Add("Body");
            foreach (Message m in messages)
            {
                var row = new List<object> { m.Subject, m.Sender, m.SentDate, m.ID, m.Type, m.Importance, m.AdditionalData, m.ExpirationTime, BlankAd };
                if (withBody) row.Add(m.Body);
                table.Rows.Add(row.ToArray());
            }
            return Wrap(table);
        }

        DataSet Friends(User user)
        {
            if (user == null) throw new Soap.Fault("Unknown user");
            return Users(store.Users.Where(u => user.Friends.Contains(u.UID)));
        }

        static DataSet Users(IEnumerable<User> users)
        {
            var table = new DataTable("Users");
            table.Columns.Add("UID", typeof(long));
            table.Columns.Add("Name");
            table.Columns.Add("LastAccess", typeof(DateTime));
            table.Columns.Add("FirstName");
            table.Columns.Add("LastName");
            table.Columns.Add("Country");
            foreach (User u in users)
                table.Rows.Add(u.UID, u.Name, u.LastAccess.HasValue ? (object)u.LastAccess.Value : DBNull.Value, u.FirstName, u.LastName, u.Country);
            return Wrap(table);
        }
    }
}
