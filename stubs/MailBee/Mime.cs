// Stand-in for the MailBee mail library's message (namespace MailBee.Mime): addresses, headers, HTML and plain bodies,
// attachments, loading a body or a whole message from a file. The MIME work is handed on to MimeKit.
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using MimeKit;
using MimeKit.IO;
using MimeKit.Text;

namespace MailBee.Mime
{
    /// <summary>The X-Priority of a message (1 highest to 5 lowest); None sets none.</summary>
    public enum MailPriority
    {
        None,
        Highest,
        High,
        Normal,
        Low,
        Lowest
    }

    /// <summary>Content-Transfer-Encoding; None lets the message pick one that fits 7-bit transport.</summary>
    public enum MailTransferEncoding
    {
        None,
        QuotedPrintable,
        Base64
    }

    [Flags]
    public enum NewAttachmentOptions
    {
        None = 0
    }

    public enum MessageBodyType
    {
        PlainText,
        Html
    }

    /// <summary>ImportRelatedFiles embeds the local pictures an HTML body names, as inline parts.</summary>
    [Flags]
    public enum ImportBodyOptions
    {
        None = 0,
        ImportRelatedFiles = 1
    }

    /// <summary>When a plain-text part is made from the HTML body: always, only if there is no plain body, or never.</summary>
    public enum HtmlToPlainAutoConvert
    {
        IfHtml = 0,
        IfNoPlain = 1,
        Never = 2
    }

    public class MessageBuilderConfig
    {
        public HtmlToPlainAutoConvert HtmlToPlainMode { get; set; }
    }

    public class EmailAddress
    {
        public string DisplayName { get; set; }

        public string Email { get; set; }
    }

    public class EmailAddressCollection
    {
        private readonly InternetAddressList list;

        internal EmailAddressCollection(InternetAddressList list)
        {
            this.list = list;
        }

        public void Add(string email, string displayName)
        {
            list.Add(new MailboxAddress(displayName, email));
        }

        /// <summary>Adds one address or a comma-separated list, each with or without a display name.</summary>
        public void Add(string addresses)
        {
            list.AddRange(InternetAddressList.Parse(addresses));
        }
    }

    public class HeaderCollection
    {
        internal HeaderCollection(HeaderList list)
        {
            List = list;
        }

        internal HeaderList List { get; }

        public void Add(string name, string value, bool replaceIfExists)
        {
            if (replaceIfExists)
                List.Replace(name, value);
            else
                List.Add(name, value);
        }
    }

    public class MailMessage : IDisposable
    {
        private MimeMessage mime;

        public MailMessage()
        {
            Reset();
        }

        internal MailMessage(MimeMessage message) : this()
        {
            Take(message);
        }

        public EmailAddress From { get; private set; }

        public EmailAddressCollection To { get; private set; }

        public EmailAddressCollection Cc { get; private set; }

        public EmailAddressCollection ReplyTo { get; private set; }

        public HeaderCollection Headers { get; private set; }

        public AttachmentCollection Attachments { get; private set; }

        public MessageBuilderConfig Builder { get; private set; }

        public MailPriority Priority { get; set; }

        public string Charset { get; set; }

        public MailTransferEncoding MailTransferEncodingHtml { get; set; }

        public MailTransferEncoding MailTransferEncodingPlain { get; set; }

        public string BodyHtmlText { get; set; }

        public string BodyPlainText { get; set; }

        public string Subject
        {
            get => mime.Subject ?? string.Empty;
            set => mime.Subject = value;
        }

        /// <summary>The address that a read receipt goes to (Disposition-Notification-To).</summary>
        public string ConfirmRead
        {
            get => mime.Headers["Disposition-Notification-To"];
            set => mime.Headers.Replace("Disposition-Notification-To", value);
        }

        /// <summary>The address that a delivery receipt goes to (Return-Receipt-To).</summary>
        public string ConfirmReceipt
        {
            get => mime.Headers["Return-Receipt-To"];
            set => mime.Headers.Replace("Return-Receipt-To", value);
        }

        public string XMailer
        {
            get => mime.Headers[HeaderId.XMailer];
            set => mime.Headers.Replace(HeaderId.XMailer, value);
        }

        /// <summary>The size in bytes of the message as it would be sent.</summary>
        public int Size
        {
            get
            {
                using (var measure = new MeasuringStream())
                {
                    ToMimeMessage().WriteTo(measure);
                    return (int)measure.Length;
                }
            }
        }

        /// <summary>Loads a whole message (.eml) with its bodies and attachments.</summary>
        public bool LoadMessage(string filename)
        {
            Reset();
            Take(MimeMessage.Load(filename));
            return true;
        }

        public void LoadBodyText(string filename, MessageBodyType bodyType, Encoding encoding, ImportBodyOptions options)
        {
            var text = File.ReadAllText(filename, encoding ?? Encoding.UTF8);
            if (bodyType == MessageBodyType.PlainText)
            {
                BodyPlainText = text;
                return;
            }
            if ((options & ImportBodyOptions.ImportRelatedFiles) != 0)
                text = EmbedPictures(text, Path.GetDirectoryName(Path.GetFullPath(filename)));
            BodyHtmlText = text;
        }

        public void MakePlainBodyFromHtmlBody()
        {
            BodyPlainText = HtmlToPlain(BodyHtmlText);
        }

        /// <summary>Empties the message: addresses, headers, bodies, attachments and settings.</summary>
        public void Reset()
        {
            mime?.Dispose();
            mime = new MimeMessage();
            From = new EmailAddress();
            To = new EmailAddressCollection(mime.To);
            Cc = new EmailAddressCollection(mime.Cc);
            ReplyTo = new EmailAddressCollection(mime.ReplyTo);
            Headers = new HeaderCollection(mime.Headers);
            Attachments = new AttachmentCollection();
            Builder = new MessageBuilderConfig();
            Priority = MailPriority.None;
            Charset = null;
            MailTransferEncodingHtml = MailTransferEncoding.None;
            MailTransferEncodingPlain = MailTransferEncoding.None;
            BodyHtmlText = string.Empty;
            BodyPlainText = string.Empty;
        }

        public void Dispose()
        {
            mime?.Dispose();
        }

        /// <summary>Builds the MIME message: plain and HTML bodies as alternatives, inline pictures related to the HTML,
        /// the other attachments mixed in.</summary>
        internal MimeMessage ToMimeMessage()
        {
            var encoding = string.IsNullOrEmpty(Charset) ? Encoding.UTF8 : Encoding.GetEncoding(Charset);
            var mode = Builder.HtmlToPlainMode;
            var plainText = BodyHtmlText.Length > 0 && (mode == HtmlToPlainAutoConvert.IfHtml
                || mode == HtmlToPlainAutoConvert.IfNoPlain && BodyPlainText.Length == 0) ? HtmlToPlain(BodyHtmlText) : BodyPlainText;
            MimeEntity body = plainText.Length > 0 || BodyHtmlText.Length == 0 ? TextPart("plain", plainText, encoding, MailTransferEncodingPlain) : null;
            if (BodyHtmlText.Length > 0)
            {
                MimeEntity html = TextPart("html", BodyHtmlText, encoding, MailTransferEncodingHtml);
                var related = Attachments.Where(a => a.IsInline && !string.IsNullOrEmpty(a.Entity.ContentId)).ToList();
                if (related.Count > 0)
                {
                    var multipart = new MultipartRelated { html };
                    related.ForEach(a => multipart.Add(a.Entity));
                    html = multipart;
                }
                body = body == null ? html : new MultipartAlternative { body, html };
            }
            var mixed = Attachments.Where(a => !a.IsInline || string.IsNullOrEmpty(a.Entity.ContentId) || BodyHtmlText.Length == 0).ToList();
            if (mixed.Count > 0)
            {
                var multipart = new Multipart("mixed") { body };
                mixed.ForEach(a => multipart.Add(a.Entity));
                body = multipart;
            }
            mime.Body = body;
            mime.From.Clear();
            if (!string.IsNullOrEmpty(From.Email))
                mime.From.Add(new MailboxAddress(From.DisplayName, From.Email));
            mime.Headers.Remove(HeaderId.XPriority);
            if (Priority != MailPriority.None)
                mime.XPriority = (XMessagePriority)Priority;
            mime.Prepare(EncodingConstraint.SevenBit);
            return mime;
        }

        internal static ContentEncoding ToContentEncoding(MailTransferEncoding encoding)
        {
            return encoding == MailTransferEncoding.Base64 ? ContentEncoding.Base64
                : encoding == MailTransferEncoding.QuotedPrintable ? ContentEncoding.QuotedPrintable : ContentEncoding.Default;
        }

        private void Take(MimeMessage message)
        {
            mime.Dispose();
            mime = message;
            var sender = message.From.Mailboxes.FirstOrDefault();
            From = new EmailAddress { DisplayName = sender?.Name, Email = sender?.Address };
            To = new EmailAddressCollection(message.To);
            Cc = new EmailAddressCollection(message.Cc);
            ReplyTo = new EmailAddressCollection(message.ReplyTo);
            Headers = new HeaderCollection(message.Headers);
            BodyHtmlText = message.HtmlBody ?? string.Empty;
            BodyPlainText = message.TextBody ?? string.Empty;
            foreach (var part in message.BodyParts)
            {
                if (!(part is TextPart text) || text.IsAttachment)
                    Attachments.Add(new Attachment(part));
            }
        }

        private static TextPart TextPart(string subtype, string text, Encoding encoding, MailTransferEncoding transfer)
        {
            var part = new TextPart(subtype) { ContentTransferEncoding = ToContentEncoding(transfer) };
            part.SetText(encoding, text);
            return part;
        }

        // Puts every local picture named by an <img src> into the message as an inline part and points src at it.
        private string EmbedPictures(string html, string folder)
        {
            return Regex.Replace(html, "(<img\\b[^>]*?\\bsrc\\s*=\\s*[\"'])([^\"':]+)([\"'])", match =>
            {
                var file = Path.Combine(folder, Uri.UnescapeDataString(match.Groups[2].Value));
                if (!File.Exists(file))
                    return match.Value;
                var picture = Attachments.AddFile(file, null, MimeKit.Utils.MimeUtils.GenerateMessageId(), null, MailTransferEncoding.Base64);
                return match.Groups[1].Value + "cid:" + picture.Entity.ContentId + match.Groups[3].Value;
            }, RegexOptions.IgnoreCase);
        }

        // The text of an HTML document: head, scripts and styles left out, blocks and line breaks on lines of their own.
        private static string HtmlToPlain(string html)
        {
            var text = new StringBuilder();
            var skip = false;
            var tokenizer = new HtmlTokenizer(new StringReader(html));
            while (tokenizer.ReadNextToken(out var token))
            {
                if (token is HtmlDataToken data && !skip)
                    text.Append(Regex.Replace(data.Data, "\\s+", " "));
                else if (token is HtmlTagToken tag)
                {
                    if (tag.Id == HtmlTagId.Head || tag.Id == HtmlTagId.Title || tag.Id == HtmlTagId.Script || tag.Id == HtmlTagId.Style)
                        skip = !tag.IsEndTag;
                    else if (tag.Id == HtmlTagId.Br || tag.Id == HtmlTagId.P || tag.Id == HtmlTagId.Div || tag.Id == HtmlTagId.TR
                        || tag.Id == HtmlTagId.LI || tag.Id == HtmlTagId.HR || tag.Id == HtmlTagId.Table || tag.Id == HtmlTagId.BlockQuote)
                        text.Append("\r\n");
                }
            }
            return Regex.Replace(text.ToString(), " *\r\n *", "\r\n").Trim();
        }
    }
}
