// Stand-in for the NITGEN NBioBSP fingerprint SDK (.NET wrapper NITGEN.SDK.NBioBSP) and its scanner, with only
// the members that 001_BSPDemoVBNET (Inicio.vb) and 003_Comunicacion (NSDK.vb, AccessReader.vb) use.
// The scanner: OpenDevice(DEVICE_ID.AUTO) finds it attached. Each Enroll or Capture "reads" the finger file named
// by the environment variable NBIOBSP_FINGER: 800 bytes = template 1 (400 bytes) then template 2 (400 bytes)
// (sample: stubs/NBioBSP/dedo.bin). With no variable or no file the scanner sees no finger and the call
// answers CAPTURE_TIMEOUT (0x203); a file that is not 800 bytes answers DATA_PROCESS_FAIL (0x9).
// A FIR (HFIR handle or full FIR) holds the templates of one finger as bytes. Export.NBioBSPToFDx gives them back
// as they are (one finger, FingerID 0 = unknown, one Template(j) per template); Export.FDxToNBioBSPEx makes a FIR
// of one template from the first FDxDataSize bytes of the FDx data. VerifyMatch and NSearch.IdentifyData match
// two FIRs when a template of the one is byte for byte equal to a template of the other, and only then.
// GetQualityInfo rates each template by its share of non-zero bytes (none, <25% bad, <50% poor, <75% normal,
// <95% good, else excellent). NSearch keeps its database in memory; its file holds one "<id> <hex template>" line
// per stored template.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace NITGEN.SDK.NBioBSP
{
    public class NBioAPI
    {
        private const string FingerVariable = "NBIOBSP_FINGER";
        private const int TemplateSize = 400;
        private bool deviceOpened;

        public class Type
        {
            public class HFIR
            {
                internal byte[][] Templates = new byte[0][];
                internal string Payload;
            }

            public class FIR
            {
                internal byte[][] Templates = new byte[0][];
                internal string Payload;
            }

            public class FIR_TEXTENCODE
            {
                public string TextFIR;
            }

            public class FIR_PAYLOAD
            {
                public string Data;
            }

            public enum MINCONV_DATA_TYPE
            {
                MINCONV_TYPE_FIM10_HV = 5,
                MINCONV_TYPE_FIM01_HV = 7
            }

            public static class FIR_PURPOSE
            {
                public const byte IDENTIFY = 2;
            }

            public static class DEVICE_ID
            {
                public const short AUTO = 0xFF;
            }

            public class WINDOW_OPTION
            {
            }

            public class VERSION
            {
            }

            public static class INPUT_FIR_FORM
            {
                public const byte HANDLE = 1;
            }

            public class INPUT_FIR
            {
                public byte Form;
                public INPUT_FIR_DATA InputFIR = new INPUT_FIR_DATA();
            }

            public class INPUT_FIR_DATA
            {
                public HFIR FIRinBSP;
            }

            public enum QUALITY
            {
                QUALITY_NONE = 0,
                QUALITY_BAD = 1,
                QUALITY_POOR = 2,
                QUALITY_NORMAL = 3,
                QUALITY_GOOD = 4,
                QUALITY_EXCELLENT = 5
            }

            // Quality(finger 0..10, sample 0..1).
            public class QUALITY_INFO_0
            {
                public QUALITY[,] Quality = new QUALITY[11, 2];
            }
        }

        public static class Error
        {
            public const uint NONE = 0;
            internal const uint INVALID_HANDLE = 0x1;
            internal const uint DATA_PROCESS_FAIL = 0x9;
            internal const uint DEVICE_OPEN_FAIL = 0x101;
            internal const uint DEVICE_NOT_OPENED = 0x105;
            internal const uint CAPTURE_TIMEOUT = 0x203;
            internal const uint NSEARCH_FILE_FAIL = 0x601;
            internal const uint NSEARCH_USER_NOT_FOUND = 0x602;
            internal const uint NSEARCH_IDENTIFY_FAIL = 0x603;

            public static string GetErrorDescription(uint errorCode)
            {
                switch (errorCode)
                {
                    case NONE: return "No error";
                    case INVALID_HANDLE: return "Invalid FIR handle: it holds no fingerprint";
                    case DATA_PROCESS_FAIL: return "Data process fail: the finger data has the wrong size (the " + FingerVariable + " file must hold 800 bytes; FDx data at least the size given)";
                    case DEVICE_OPEN_FAIL: return "Device open fail: no such device attached (use DEVICE_ID.AUTO)";
                    case DEVICE_NOT_OPENED: return "Device not opened";
                    case CAPTURE_TIMEOUT: return "Capture timeout: no finger on the scanner (environment variable " + FingerVariable + " names no finger file)";
                    case NSEARCH_FILE_FAIL: return "NSearch: cannot read or write the database file";
                    case NSEARCH_USER_NOT_FOUND: return "NSearch: user not found in the database";
                    case NSEARCH_IDENTIFY_FAIL: return "NSearch: no fingerprint in the database matches";
                    default: return "Unknown error 0x" + errorCode.ToString("X");
                }
            }
        }

        public uint OpenDevice(short deviceID)
        {
            // Only DEVICE_ID.AUTO opens the scanner in this stub, and any other ID answers
            // DEVICE_OPEN_FAIL. The SDK instead opens the attached device whose ID is given.
            if (deviceID != Type.DEVICE_ID.AUTO) return Error.DEVICE_OPEN_FAIL;
            deviceOpened = true;
            return Error.NONE;
        }

        public uint CloseDevice(short deviceID)
        {
            deviceOpened = false;
            return Error.NONE;
        }

        public uint Enroll(out Type.HFIR hNewFIR, Type.FIR_PAYLOAD payload)
        {
            return Enroll(null, out hNewFIR, payload);
        }

        // A new enrolment: the stored template is not merged in. hAuditData, when given, receives the scan.
        public uint Enroll(Type.HFIR hStoredTemplate, out Type.HFIR hNewFIR, Type.FIR_PAYLOAD payload, int timeout = -1, Type.HFIR hAuditData = null, Type.WINDOW_OPTION windowOption = null)
        {
            byte[][] templates;
            // The timeout and the window option are not used, so the call returns at once with
            // whatever the finger file holds. The SDK shows its capture window and waits up to the
            // timeout for a finger to be placed.
            uint result = Scan(out templates);
            hNewFIR = null;
            if (result != Error.NONE) return result;
            hNewFIR = new Type.HFIR { Templates = templates, Payload = payload?.Data };
            if (hAuditData != null) hAuditData.Templates = templates;
            return Error.NONE;
        }

        public uint Capture(out Type.HFIR hCapturedFIR)
        {
            byte[][] templates;
            uint result = Scan(out templates);
            hCapturedFIR = result == Error.NONE ? new Type.HFIR { Templates = templates } : null;
            return result;
        }

        // The finger on the scanner: the two templates of the NBIOBSP_FINGER file.
        private uint Scan(out byte[][] templates)
        {
            templates = null;
            if (!deviceOpened) return Error.DEVICE_NOT_OPENED;
            string file = Environment.GetEnvironmentVariable(FingerVariable);
            if (string.IsNullOrEmpty(file) || !File.Exists(file)) return Error.CAPTURE_TIMEOUT;
            byte[] finger = File.ReadAllBytes(file);
            if (finger.Length != 2 * TemplateSize) return Error.DATA_PROCESS_FAIL;
            templates = new[] { finger.Take(TemplateSize).ToArray(), finger.Skip(TemplateSize).ToArray() };
            return Error.NONE;
        }

        private static bool Valid(Type.HFIR hFIR) => hFIR != null && hFIR.Templates.Length > 0;

        public uint GetFIRFromHandle(Type.HFIR hFIR, out Type.FIR fullFIR)
        {
            fullFIR = null;
            if (!Valid(hFIR)) return Error.INVALID_HANDLE;
            fullFIR = new Type.FIR { Templates = hFIR.Templates, Payload = hFIR.Payload };
            return Error.NONE;
        }

        // The text encoding is the base64 of the templates one after the other.
        public uint GetTextFIRFromHandle(Type.HFIR hFIR, out Type.FIR_TEXTENCODE textFIR, bool isWide)
        {
            textFIR = null;
            if (!Valid(hFIR)) return Error.INVALID_HANDLE;
            textFIR = new Type.FIR_TEXTENCODE { TextFIR = Convert.ToBase64String(hFIR.Templates.SelectMany(t => t).ToArray()) };
            return Error.NONE;
        }

        public uint GetQualityInfo(Type.INPUT_FIR inputFIR, Type.INPUT_FIR auditFIR, out Type.QUALITY_INFO_0 qualityInfo)
        {
            qualityInfo = null;
            if (!Valid(inputFIR?.InputFIR.FIRinBSP) || !Valid(auditFIR?.InputFIR.FIRinBSP)) return Error.INVALID_HANDLE;
            qualityInfo = new Type.QUALITY_INFO_0();
            byte[][] samples = auditFIR.InputFIR.FIRinBSP.Templates;
            for (int j = 0; j < samples.Length && j < 2; j++)
            {
                double filled = samples[j].Length == 0 ? 0 : samples[j].Count(b => b != 0) / (double)samples[j].Length;
                qualityInfo.Quality[0, j] =
                    filled == 0 ? Type.QUALITY.QUALITY_NONE :
                    filled < 0.25 ? Type.QUALITY.QUALITY_BAD :
                    filled < 0.5 ? Type.QUALITY.QUALITY_POOR :
                    filled < 0.75 ? Type.QUALITY.QUALITY_NORMAL :
                    filled < 0.95 ? Type.QUALITY.QUALITY_GOOD : Type.QUALITY.QUALITY_EXCELLENT;
            }
            return Error.NONE;
        }

        public uint GetVersion(out Type.VERSION version)
        {
            // The VERSION returned here carries no numbers, unlike the SDK, whose version
            // structure gives the major and minor version of the module.
            version = new Type.VERSION();
            return Error.NONE;
        }

        public uint VerifyMatch(Type.HFIR hCapturedFIR, Type.HFIR hStoredFIR, out bool result, Type.FIR_PAYLOAD payload)
        {
            result = false;
            if (!Valid(hCapturedFIR) || !Valid(hStoredFIR)) return Error.INVALID_HANDLE;
            result = Match(hCapturedFIR.Templates, hStoredFIR.Templates);
            if (result && payload != null) payload.Data = hStoredFIR.Payload;
            return Error.NONE;
        }

        private static bool Match(byte[][] one, byte[][] other) => one.Any(a => other.Any(b => a.SequenceEqual(b)));

        public class Export
        {
            private readonly NBioAPI api;

            public Export(NBioAPI api)
            {
                this.api = api;
            }

            public class EXPORT_DATA
            {
                public byte FingerNum;
                public FINGER_DATA[] FingerData = new FINGER_DATA[0];
            }

            public class FINGER_DATA
            {
                public byte FingerID;
                public TEMPLATE_DATA[] Template = new TEMPLATE_DATA[0];
            }

            public class TEMPLATE_DATA
            {
                public byte[] Data;
            }

            public uint NBioBSPToFDx(Type.FIR fullFIR, out EXPORT_DATA exportData, Type.MINCONV_DATA_TYPE type)
            {
                exportData = null;
                if (fullFIR == null || fullFIR.Templates.Length == 0) return Error.INVALID_HANDLE;
                exportData = ToFDx(fullFIR.Templates);
                return Error.NONE;
            }

            public uint NBioBSPToFDx(Type.HFIR hFIR, out EXPORT_DATA exportData, Type.MINCONV_DATA_TYPE type)
            {
                exportData = null;
                if (!Valid(hFIR)) return Error.INVALID_HANDLE;
                exportData = ToFDx(hFIR.Templates);
                return Error.NONE;
            }

            private static EXPORT_DATA ToFDx(byte[][] templates) => new EXPORT_DATA
            {
                FingerNum = 1,
                FingerData = new[]
                {
                    new FINGER_DATA { FingerID = 0, Template = templates.Select(t => new TEMPLATE_DATA { Data = (byte[])t.Clone() }).ToArray() }
                }
            };

            public uint FDxToNBioBSPEx(byte[] fdxData, uint fdxDataSize, Type.MINCONV_DATA_TYPE type, byte purpose, out Type.HFIR processedFIR)
            {
                processedFIR = null;
                if (fdxData == null || fdxDataSize == 0 || fdxData.Length < fdxDataSize) return Error.DATA_PROCESS_FAIL;
                // The MINCONV data type and the purpose are ignored, and no minutiae conversion is
                // done: the bytes become the template as they are. The SDK converts the data from
                // the FDx format it is given into its own FIR.
                processedFIR = new Type.HFIR { Templates = new[] { fdxData.Take((int)fdxDataSize).ToArray() } };
                return Error.NONE;
            }
        }

        public class NSearch
        {
            private readonly NBioAPI api;
            private readonly List<KeyValuePair<uint, byte[]>> db = new List<KeyValuePair<uint, byte[]>>();

            public NSearch(NBioAPI api)
            {
                this.api = api;
            }

            public class FP_INFO
            {
                public uint ID;
            }

            public uint LoadDBFromFile(string fileName)
            {
                try
                {
                    var loaded = File.ReadAllLines(fileName).Where(l => l.Trim().Length > 0).Select(l =>
                    {
                        string[] p = l.Trim().Split(' ');
                        byte[] template = Enumerable.Range(0, p[1].Length / 2).Select(i => Convert.ToByte(p[1].Substring(i * 2, 2), 16)).ToArray();
                        return new KeyValuePair<uint, byte[]>(uint.Parse(p[0]), template);
                    }).ToList();
                    db.Clear();
                    db.AddRange(loaded);
                    return Error.NONE;
                }
                catch (Exception)
                {
                    return Error.NSEARCH_FILE_FAIL;
                }
            }

            public uint SaveDBToFile(string fileName)
            {
                try
                {
                    File.WriteAllLines(fileName, db.Select(r => r.Key + " " + string.Concat(r.Value.Select(b => b.ToString("X2")))));
                    return Error.NONE;
                }
                catch (Exception)
                {
                    return Error.NSEARCH_FILE_FAIL;
                }
            }

            public uint AddFIR(Type.HFIR hFIR, uint userID, out FP_INFO[] fpInfo)
            {
                fpInfo = null;
                if (!Valid(hFIR)) return Error.INVALID_HANDLE;
                foreach (byte[] template in hFIR.Templates) db.Add(new KeyValuePair<uint, byte[]>(userID, template));
                fpInfo = hFIR.Templates.Select(t => new FP_INFO { ID = userID }).ToArray();
                return Error.NONE;
            }

            public uint RemoveUser(uint userID)
            {
                return db.RemoveAll(r => r.Key == userID) > 0 ? Error.NONE : Error.NSEARCH_USER_NOT_FOUND;
            }

            public uint ClearDB()
            {
                db.Clear();
                return Error.NONE;
            }

            public uint GetDataCount(out uint count)
            {
                count = (uint)db.Count;
                return Error.NONE;
            }

            // The security level does not change an exact comparison.
            public uint IdentifyData(Type.HFIR hFIR, uint securityLevel, out FP_INFO fpInfo)
            {
                fpInfo = null;
                if (!Valid(hFIR)) return Error.INVALID_HANDLE;
                foreach (var record in db)
                {
                    if (Match(hFIR.Templates, new[] { record.Value }))
                    {
                        fpInfo = new FP_INFO { ID = record.Key };
                        return Error.NONE;
                    }
                }
                return Error.NSEARCH_IDENTIFY_FAIL;
            }
        }

        public class IndexSearch
        {
            private readonly NBioAPI api;

            public IndexSearch(NBioAPI api)
            {
                this.api = api;
            }
        }
    }
}
