// Stand-in for the BAHART5132 ActiveX HART control, its HART modem and an RHE 12/14 mass-flow transmitter,
// none of which can be had here. AxBahart5132 creates it through CreateObject("BAHART5132Lib.Bahart5132")
// where no ActiveX control can be hosted (Mono). It only plays the other side: the transmitter's state lives
// in memory and every answer is computed from it. A transaction (cAction or cDoCommand) ends with cBusy back at 0
// and the Result event. The transmitter answers at its own polling address only: 0, or the value of the
// environment variable VELVIREL_DEVICE_POLL_ADDRESS.
namespace VelviRelStubs
{
    using System;
    using System.Runtime.InteropServices;
    using System.Text;
    using System.Threading;
    using BAHART5132Lib;

    [ProgId("BAHART5132Lib.Bahart5132")]
    [ClassInterface(ClassInterfaceType.None)]
    public class Bahart5132StandIn : _DBahart5132, _DBahart5132Events_Event
    {
        // --- the transmitter ---
        const short DeviceID = 12, DevRev = 1, HardwRev = 2;
        const float SensorZero = 517f;       // phase counts of the sensor at zero flow
        const float CountsPerKgMin = 20f;    // phase counts per kg/min of flow
        static readonly float[] UnitFactor = { 1f, 2.20462f, 60f, 0.06f };   // kg/min to kg/min, lb/min, kg/h, t/h
        static readonly short[] UnitCode = { 74, 81, 75, 78 };               // HART codes of those units
        static readonly Encoding Ansi = Encoding.GetEncoding(1252);

        readonly short softwRev = 12;
        short pollAddress;
        int deviceNumber = 470815, sensorSerialNumber = 100234;
        string message = "QUABEVEL MASSFLOWMETER", tag = "FT", descriptor = "RHE 14";
        short day = 17, month = 4, year = 7;
        readonly byte[] bank0 = new byte[256], bank1 = new byte[256];
        float fixedCurrent;                  // mA; 0 = loop current follows the flow
        bool configurationChanged, coldStart;
        double totalKg = 12345, runMinutes = 300 * 60 + 25;
        readonly DateTime started = DateTime.Now;
        DateTime lastUpdate = DateTime.Now;

        // --- the control: request and response bytes of the last transaction ---
        readonly byte[] data = new byte[256];

        public Bahart5132StandIn()
        {
            short.TryParse(Environment.GetEnvironmentVariable("VELVIREL_DEVICE_POLL_ADDRESS"), out pollAddress);
            bank1[0xD8] = 3;     // range 0 .. 60 kg/min
            bank1[0xCE] = 0;     // units kg/min
            bank0[0x74] = 1;     // cutoff 0.5 % of range
            bank0[0x73] = 3;     // filter 8 values
            bank0[0x76] = 2;     // scale M = 16
            bank0[0x7D] = 100;   // analog span 100 % of range
            bank1[0xE5] = 9;     // calibration 900
            bank1[0xE2] = 5;     // T-comp 5.0 % /100 degC
            bank1[0xE9] = 512 & 0xFF; bank1[0xEA] = 512 >> 8;   // zero point
        }

#pragma warning disable 67 // the transmitter raises only Result
        public event _DBahart5132Events_xPropertyChangedEventHandler xPropertyChanged;
        public event _DBahart5132Events_ResultEventHandler Result;
        public event _DBahart5132Events_BusyEventHandler Busy;
        public event _DBahart5132Events_FrameAlystEndEventHandler FrameAlystEnd;
        public event _DBahart5132Events_NotifyEventHandler Notify;
#pragma warning restore 67

        public int ShowDialog() { return 0; }
        /// <summary>
        /// Does nothing in this stub, unlike the ActiveX control, whose AboutBox method opens its
        /// modal About dialog.
        /// </summary>
        public void AboutBox() { }

        // --- transactions ---
        short action, command;
        public short cAction { get { return action; } set { action = value; Transact(value, ActionCommand(value)); } }
        public short cDoCommand { get { return command; } set { command = value; Transact(0, value); } }

        static short ActionCommand(short a)
        {
            switch (a)
            {
                case 1: return 0;
                case 2: case 3: return a;
                case 4: case 5: case 6: case 7: return (short)(a + 8);
                case 8: case (short)ActionEnum.bcRHE12xn: return 17;
                case 9: return 18;
                default: return 39;
            }
        }

        // The answer is computed when the request is made; like the real control, the transaction ends later, from
        // the message loop that the caller pumps while cBusy is set. A new request ends the pending one first.
        Action pending;

        void Transact(short act, short cmd)
        {
            Finish();
            cBusy = 1;
            Update();
            short status = Status();
            bool answered = cPollAddress == pollAddress && (act != 0 ? DoAction(act) : DoCommand(cmd));
            cResponse1 = 0;
            cResponse2 = status;
            if (answered && cmd != 255) coldStart = false;
            short result = (short)(answered ? 1 : 2);
            pending = () =>
            {
                cComResult = result;
                cBusy = 0;
                short a = act, c = cmd, r = result;
                if (Result != null) Result(ref a, ref c, ref r);
            };
            SynchronizationContext loop = SynchronizationContext.Current;
            if (loop != null) loop.Post(_ => Finish(), null);
            else Finish();
        }

        void Finish()
        {
            Action done = pending;
            pending = null;
            if (done != null) done();
        }

        bool DoAction(short act)
        {
            switch (act)
            {
                case 1: Identity(); return true;
                case 2: Identity(); p02Current = LoopCurrent(); p02Percent = (p02Current - 4f) / 16f * 100f; return true;
                case 3:
                    p03Pv1 = Flow() * UnitFactor[Units()]; p03Pv1Unit = UnitCode[Units()];
                    p03Pv2 = Temperature(); p03Pv2Unit = 32;
                    p03Pv3 = (float)totalKg; p03Pv3Unit = 61;
                    p03Pv4 = DriveGain(); p03Pv4Unit = 57;
                    return true;
                case 4: p12Message = message; return true;
                case 5: p13TagName = tag; p13Descriptor = descriptor; p13DateDay = day; p13DateMonth = month; p13DateYear = year; return true;
                case 6:
                    p14LoSensLimit = 0; p14UpSensLimit = 60000; p14SensLimUnit = 74;
                    p14MinSpan = softwRev > 4 ? 0.06f : 0.6f; p14SensSerNum = sensorSerialNumber;
                    return true;
                case 7:
                    p15Damping = (1 << bank0[0x73]) * 0.25f; p15AlmSelCode = 0; p15LoRange = 0;
                    p15UpRange = UpperRange() * UnitFactor[Units()]; p15RangeUnit = UnitCode[Units()];
                    return true;
                case 8: return WriteMessage(p12Message);
                case 9:
                    tag = p13TagName; descriptor = p13Descriptor; day = p13DateDay; month = p13DateMonth; year = p13DateYear;
                    configurationChanged = true;
                    return true;
                case 11: return true;   // save to the instrument: the state is kept anyway
                case (short)ActionEnum.bcRHE12xn: return ReadRamBlock(p12Message);
                default: return false;
            }
        }

        bool DoCommand(short cmd)
        {
            switch (cmd)
            {
                case 0: Identity(); return true;
                case 3:
                    xOffset = 2; xFloat = DriveGain();
                    xOffset = 8; xFloat = PhaseCounts();
                    xOffset = 14; xFloat = ZeroPoint();
                    xOffset = 20; xFloat = (Temperature() + 150f) / 2f;   // readout the setup screen turns back into degC
                    xOffset = 0;
                    return true;
                case 6: pollAddress = data[0]; configurationChanged = true; return true;
                case 19: deviceNumber = Int(0, 3); configurationChanged = true; return true;
                case 28: xOffset = 0; fixedCurrent = xFloat; return true;
                case 38: configurationChanged = false; return true;
                case 128: sensorSerialNumber = Int(0, 3); configurationChanged = true; return true;
                case 133:
                    if (data[0] == 1) totalKg = 0;
                    else if (data[0] == 5) runMinutes = 0;
                    else return false;
                    return true;
                case 255: fixedCurrent = 0; coldStart = true; return true;
                default: return false;
            }
        }

        void Identity()
        {
            p00DeviceID = DeviceID; p00DeviceNumber = deviceNumber;
            p00DevRev = DevRev; p00HardwRev = HardwRev; p00SoftwRev = softwRev;
        }

        // "+<letter><digit>" is a setup command, anything else a new message.
        bool WriteMessage(string text)
        {
            configurationChanged = true;
            if (text == null || text.Length != 3 || text[0] != '+' || !Uri.IsHexDigit(text[2]))
            {
                message = text;
                return true;
            }
            byte value = Convert.ToByte(text.Substring(2), 16);
            switch (char.ToUpperInvariant(text[1]))
            {
                case 'R': bank1[0xD8] = value; break;
                case 'U': bank1[0xCE] = value; break;
                case 'C': bank0[0x74] = value; break;
                case 'A': bank0[0x73] = value; break;
                case 'M': bank0[0x76] = value; break;
                case 'T': bank1[0xE2] = value; break;
                case 'P': SetSpan(bank0[0x7D] / 10 % 10, value); break;
                case 'Q': SetSpan(value, bank0[0x7D] % 10); break;
                case 'D': bank1[0xE3] = value; break;
                case 'E': bank1[0xE4] = value; break;
                case 'F': bank1[0xE5] = value; break;
                case 'O': bank1[0xE9] = (byte)((int)SensorZero & 0xFF); bank1[0xEA] = (byte)((int)SensorZero >> 8); break;
                default: break;   // further firmware commands (H, Z, W) change nothing that can be read back
            }
            return true;
        }

        // Analog span in % of range from its tens and units digit; "00" stands for 100 %.
        void SetSpan(int tens, int units)
        {
            int span = tens * 10 + units;
            bank0[0x7D] = (byte)(span == 0 ? 100 : span);
        }

        // Block n of the RAM: linear bytes 0x20 + 24n .. +23, bank 0 up to 0x7F, then bank 1 from 0xA0.
        bool ReadRamBlock(string request)
        {
            int block;
            if (request == null || !request.StartsWith("+X") || !int.TryParse(request.Substring(2), out block) || block < 0 || block > 7)
                return false;
            WriteRegisters();
            for (int i = 0; i < 24; i++)
            {
                int linear = block * 24 + i;
                data[i] = linear < 96 ? bank0[0x20 + linear] : bank1[0xA0 + linear - 96];
            }
            xOffset = 0;
            return true;
        }

        // Registers that follow the running transmitter.
        void WriteRegisters()
        {
            int total = (int)totalKg, minutes = (int)runMinutes, rate = (int)(Flow() * 10), phase = (int)PhaseCounts();
            int microAmps = (int)(LoopCurrent() * 1000), degree = (int)(Temperature() * 10);
            bank0[0x77] = (byte)total; bank0[0x78] = (byte)(total >> 8); bank0[0x79] = (byte)(total >> 16);
            bank0[0x7A] = (byte)(minutes % 60);
            bank0[0x7B] = (byte)rate; bank0[0x7C] = (byte)(rate >> 8);
            bank1[0xC5] = (byte)(minutes / 60); bank1[0xC6] = (byte)(minutes / 60 >> 8);
            bank1[0xB2] = (byte)phase; bank1[0xB3] = (byte)(phase >> 8);
            bank1[0xB6] = (byte)microAmps; bank1[0xB7] = (byte)(microAmps >> 8);
            bank1[0xB8] = (byte)DriveGain();
            bank1[0xEB] = (byte)degree; bank1[0xEC] = (byte)(degree >> 8);
        }

        // --- the process ---
        void Update()
        {
            DateTime now = DateTime.Now;
            double minutes = (now - lastUpdate).TotalMinutes;
            totalKg += Flow() * minutes;
            runMinutes += minutes;
            lastUpdate = now;
        }

        // Mass flow in kg/min: 30 kg/min swinging by 10 kg/min once a minute.
        float Flow() { return 30f + 10f * (float)Math.Sin(2 * Math.PI * (DateTime.Now - started).TotalSeconds / 60); }
        float Temperature() { return 24.5f; }
        float DriveGain() { return 35f + Flow() / 10f; }
        float ZeroPoint() { return bank1[0xE9] + bank1[0xEA] * 256; }
        float PhaseCounts() { return SensorZero + Flow() * CountsPerKgMin; }
        int Units() { return bank1[0xCE] & 3; }

        float UpperRange()
        {
            float upper = 0.6f * (float)Math.Pow(10, bank1[0xD8]);
            return softwRev > 4 ? upper / 10 : upper;
        }

        // 4 .. 20 mA over the analog span (per cent of the range), saturated at 3.8 and 20.5 mA.
        float LoopCurrent()
        {
            if (fixedCurrent != 0) return fixedCurrent;
            float percent = Flow() / (UpperRange() * bank0[0x7D] / 100f) * 100f;
            return Math.Max(3.8f, Math.Min(20.5f, 4f + 16f * percent / 100f));
        }

        short Status()
        {
            float current = LoopCurrent();
            return (short)((configurationChanged ? 0x40 : 0) | (coldStart ? 0x20 : 0) | (fixedCurrent != 0 ? 0x08 : 0)
                | (fixedCurrent == 0 && (current <= 3.8f || current >= 20.5f) ? 0x04 : 0));
        }

        // --- data fields at xOffset, big-endian as HART sends them ---
        int Int(int offset, int length)
        {
            int value = 0;
            for (int i = 0; i < length; i++) value = value << 8 | data[(offset + i) & 0xFF];
            return value;
        }

        void SetInt(int value, int length)
        {
            for (int i = length - 1; i >= 0; i--, value >>= 8) data[(xOffset + i) & 0xFF] = (byte)value;
        }

        public short xInt8 { get { return (short)Int(xOffset, 1); } set { SetInt(value, 1); } }
        public short xInt16 { get { return (short)Int(xOffset, 2); } set { SetInt(value, 2); } }
        public int xInt24 { get { return Int(xOffset, 3); } set { SetInt(value, 3); } }
        public int xInt32 { get { return Int(xOffset, 4); } set { SetInt(value, 4); } }

        public float xFloat
        {
            get { return BitConverter.ToSingle(BitConverter.GetBytes(Int(xOffset, 4)), 0); }
            set { SetInt(BitConverter.ToInt32(BitConverter.GetBytes(value), 0), 4); }
        }

        // xStringLen bytes at xOffset as ANSI text; a 0 byte comes as a space, as the control sends it.
        public string xString
        {
            get
            {
                byte[] bytes = new byte[Math.Max(0, (int)xStringLen)];
                for (int i = 0; i < bytes.Length; i++) bytes[i] = data[(xOffset + i) & 0xFF] == 0 ? (byte)' ' : data[(xOffset + i) & 0xFF];
                return Ansi.GetString(bytes);
            }
            set
            {
                byte[] bytes = Ansi.GetBytes(value ?? "");
                for (int i = 0; i < bytes.Length; i++) data[(xOffset + i) & 0xFF] = bytes[i];
            }
        }

        // --- the rest of the control's properties: the values it last received or was given ---
        public string Caption { get; set; }
        public string _Caption { get; set; }
        public short cComPort { get; set; }
        public short cComError { get; set; }
        public short cAddrMode { get; set; }
        public short cBusy { get; set; }
        public short cComResult { get; set; }
        public short cComState { get; set; }
        public short cDbFlags { get; set; }
        public short cNoPreambles { get; set; }
        public short cPollAddress { get; set; }
        public short cRcvLen { get; set; }
        public short cResponse1 { get; set; }
        public short cResponse2 { get; set; }
        public short cNoRetries { get; set; }
        public short cFrameAlyst { get; set; }
        public short p00DeviceID { get; set; }
        public int p00DeviceNumber { get; set; }
        public short p00HardwRev { get; set; }
        public short p00SoftwRev { get; set; }
        public short p00VendorID { get; set; }
        public short p00HartFlags { get; set; }
        public short p00DevRev { get; set; }
        public string p00sVendor { get; set; }
        public float p01Pv { get; set; }
        public short p01PvUnit { get; set; }
        public string p01sPvUnit { get; set; }
        public float p02Current { get; set; }
        public float p02Percent { get; set; }
        public float p03Pv1 { get; set; }
        public short p03Pv1Unit { get; set; }
        public float p03Pv2 { get; set; }
        public short p03Pv2Unit { get; set; }
        public float p03Pv3 { get; set; }
        public short p03Pv3Unit { get; set; }
        public float p03Pv4 { get; set; }
        public short p03Pv4Unit { get; set; }
        public string p03sPv1Unit { get; set; }
        public string p03sPv2Unit { get; set; }
        public string p03sPv3Unit { get; set; }
        public string p03sPv4Unit { get; set; }
        public string p12Message { get; set; }
        public short p13DateDay { get; set; }
        public short p13DateMonth { get; set; }
        public short p13DateYear { get; set; }
        public string p13Descriptor { get; set; }
        public string p13TagName { get; set; }
        public float p14LoSensLimit { get; set; }
        public float p14MinSpan { get; set; }
        public short p14SensLimUnit { get; set; }
        public int p14SensSerNum { get; set; }
        public float p14UpSensLimit { get; set; }
        public string p14sSensLimUnit { get; set; }
        public short p15AlmSelCode { get; set; }
        public float p15Damping { get; set; }
        public short p15LabDistCode { get; set; }
        public float p15LoRange { get; set; }
        public short p15RangeUnit { get; set; }
        public float p15UpRange { get; set; }
        public short p15XferFuncCode { get; set; }
        public short p15WriteProtCode { get; set; }
        public string p15sRangeUnit { get; set; }
        public string xPackedASCII { get; set; }
        public short xPackedASCIILen { get; set; }
        public short xReqLen { get; set; }
        public short xOffset { get; set; }
        public short xStringLen { get; set; }
        public string xUnitString { get; set; }
    }
}
