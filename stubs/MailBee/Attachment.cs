// Stand-in for the MailBee mail library's attachments (namespace MailBee.Mime): adding files to a message, and reading,
// unpacking and saving the attachments of a loaded message. The MIME work is handed on to MimeKit.
using System;
using System.Collections.ObjectModel;
using System.IO;
using MimeKit;
using MimeKit.Tnef;

namespace MailBee.Mime
{
    public class AttachmentCollection : Collection<Attachment>
    {
        /// <summary>Adds a file as an attachment named targetFilename (else by its own name); with a contentId it is an
        /// inline part that the HTML body can name as cid:contentId.</summary>
        public void Add(string filename, string targetFilename, string contentId, string contentType, HeaderCollection customHeaders,
            NewAttachmentOptions options, MailTransferEncoding mailEncoding)
        {
            var attachment = AddFile(filename, targetFilename, contentId, contentType, mailEncoding);
            if (customHeaders != null)
                foreach (var header in customHeaders.List)
                    attachment.Entity.Headers.Replace(header);
        }

        internal Attachment AddFile(string filename, string targetFilename, string contentId, string contentType, MailTransferEncoding mailEncoding)
        {
            var part = new MimePart(contentType ?? MimeTypes.GetMimeType(filename))
            {
                Content = new MimeContent(new MemoryStream(File.ReadAllBytes(filename))),
                ContentDisposition = new ContentDisposition(contentId == null ? ContentDisposition.Attachment : ContentDisposition.Inline),
                ContentTransferEncoding = MailMessage.ToContentEncoding(mailEncoding),
                FileName = targetFilename ?? Path.GetFileName(filename),
                ContentId = contentId
            };
            var attachment = new Attachment(part);
            Add(attachment);
            return attachment;
        }
    }

    public class Attachment
    {
        internal Attachment(MimeEntity entity)
        {
            Entity = entity;
        }

        internal MimeEntity Entity { get; }

        /// <summary>The file name the sender gave, without any folder part.</summary>
        public string Filename
        {
            get
            {
                var name = Entity.ContentDisposition?.FileName ?? Entity.ContentType.Name ?? string.Empty;
                return Path.GetFileName(name.Replace('\\', '/'));
            }
        }

        public string ContentType => Entity.ContentType.MimeType;

        public bool IsInline => Entity.ContentDisposition == null ? !string.IsNullOrEmpty(Entity.ContentId)
            : !Entity.ContentDisposition.IsAttachment;

        public bool IsMessageInside => Entity is MessagePart;

        public bool IsTnef => Entity is TnefPart;

        /// <summary>The message an attached message/rfc822 part holds, or Nothing.</summary>
        public MailMessage GetEncapsulatedMessage()
        {
            var message = (Entity as MessagePart)?.Message;
            return message == null ? null : new MailMessage(message);
        }

        /// <summary>The decoded content.</summary>
        public byte[] GetData()
        {
            using (var data = new MemoryStream())
            {
                if (Entity is MimePart part)
                    part.Content?.DecodeTo(data);
                else
                    (Entity as MessagePart)?.Message?.WriteTo(data);
                return data.ToArray();
            }
        }

        /// <summary>Writes the content into folder under Filename (else a name made from the type) and gives the path;
        /// unless replaceIfExists, a name already there gets a number: "name (1).ext".</summary>
        public string SaveToFolder(string folder, bool replaceIfExists)
        {
            var name = Filename;
            if (name.Length == 0)
                name = IsMessageInside ? "message.eml" : "attachment" + (MimeTypes.TryGetExtension(ContentType, out var extension) ? extension : ".dat");
            var path = Path.Combine(folder, name);
            for (var number = 1; !replaceIfExists && File.Exists(path); number++)
                path = Path.Combine(folder, Path.GetFileNameWithoutExtension(name) + " (" + number + ")" + Path.GetExtension(name));
            try
            {
                File.WriteAllBytes(path, GetData());
            }
            catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException)
            {
                throw new MailBeeIOException(ex.Message, ex);
            }
            return path;
        }
    }
}
