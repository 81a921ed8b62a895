// Stand-in for the MailBee mail library's TNEF reader (namespace MailBee.Tnef): the files packed in a winmail.dat
// attachment. The TNEF decoding is handed on to MimeKit's TnefPart.
using System;
using System.IO;
using Attachment = MailBee.Mime.Attachment;
using AttachmentCollection = MailBee.Mime.AttachmentCollection;
using MimeKit;
using MimeKit.Tnef;

namespace MailBee.Tnef
{
    /// <summary>What GetAttachments gives besides the attached files: the message text, the attached messages.</summary>
    [Flags]
    public enum TnefExtractionOptions
    {
        None = 0,
        IncludeBody = 1,
        IncludeEmbeddedMessages = 2
    }

    public static class TnefParser
    {
        private const int Signature = 0x223E9F78;

        public static AttachmentCollection GetAttachments(byte[] data, TnefExtractionOptions options)
        {
            if (data == null || data.Length < 4 || BitConverter.ToInt32(data, 0) != Signature)
                throw new MailBeeTnefNotFoundException("The data hold no TNEF stream.");
            MimeMessage message;
            try
            {
                message = new TnefPart { Content = new MimeContent(new MemoryStream(data)) }.ConvertToMessage();
            }
            catch (Exception ex)
            {
                throw new MailBeeTnefParsingException(ex.Message, ex);
            }
            var attachments = new AttachmentCollection();
            foreach (var part in message.BodyParts)
            {
                var wanted = part is TextPart text && !text.IsAttachment ? (options & TnefExtractionOptions.IncludeBody) != 0
                    : !(part is MessagePart) || (options & TnefExtractionOptions.IncludeEmbeddedMessages) != 0;
                if (wanted)
                    attachments.Add(new Attachment(part));
            }
            return attachments;
        }
    }
}
