/*
 * STAND-IN for the FTDI D2XX library FTD2XX.DLL and the motor controller ("SinusLeistungsSteller")
 * behind it. There is NO real device here: this small shared library (libftd2xx_standin.so) plays
 * both, so that LORMETROCom.dll (LORMETROCom/src/LORMETRO_DLL.vb) can be run and tested under
 * Mono. LORMETROCom.dll.config maps "FTD2XX.DLL" to this .so; LORMETROCom.vbproj builds it with gcc.
 *
 * Contract:
 * - Handles are 4 bytes; FT_GetQueueStatus writes ONE byte (queue length, at most 255); FT_Read
 *   reads nothing for n <= 0, never more than n, and returns 0 with fewer bytes when the queue runs
 *   dry (a timeout); FT_SetTimeouts and the other setters return 0.
 * - Frames: request 21 L cmd data.. sum, reply 3F L cmd data.. sum (sum = bytes 0..L-1 mod 256).
 *   Each FT_Write of a whole frame is one request; its reply waits in the read queue.
 * - Identity sits in the parameter image, in bytes the program never writes (Z writes 0..223):
 *     224..227 serial number, Int32 LE (12345)          -> SN_org
 *     228..229 firmware version, UInt16 LE (880)         -> Version, FirmWare_Version "8.80"
 *     230      Projekt (&H20)                            -> MStatus(Zone).Projekt
 *     231..232 current limit in A, UInt16 LE (150)       -> MStatus(Zone).I
 *     233..236 trace depth in samples, Int32 LE (4096)   -> MStatus(Zone).Flash_Address_max
 *     237..244 type, ASCII zero-padded ("SLRi")          -> MStatus(Zone).Type
 *   The rest of the image starts zeroed but for plausible parameters that a real controller
 *   holds (reset_device): current range, ramps, max speed, motor constants, the base speeds and
 *   the user limits (136/137, 144/145, 158/159, 164/165, 168/169, 172/173, so the full parameter
 *   screen can show the limits as percentages), the parameter version (190/191) and the battery
 *   thresholds that this version reads.
 *   9C replies data[i] = mem[255-i], 9E replies data[i] = mem[127-i] (L = 0x83).
 *   5A writes mem[0..127], 58 writes mem[128..207] and 16 bytes of Parameterfile to mem[208..223].
 * - S 01 (L=4): reply L=5, byte 3 = option bits, byte 4 = option bits 2. Both 0 unless a test
 *   calls standin_set_options(b1, b2). S 09: reply L=11 with two Singles at 3-6, 7-10 (1.0, 1.0 at
 *   first); S 0A (L=12) stores the Singles sent at 4-7, 8-11. S with L=3 (Regler_Status): L=62,
 *   byte 41 = 0, byte 61 = 2 (neither Mode0 nor Mode1), byte 13 bit 3 = 0. Other S: echo.
 * - B (42): L=3 -> reply L=4, byte 3 = 1 if a password is set else 0. L=0x0B check: byte 3 = FF
 *   when bytes 3-10 equal the kept password (eight zero bytes = none, which is how it starts),
 *   else 0. L=0x13 change: FF and new password = bytes 11-18 only if bytes 3-10 match, else 0.
 *   L=0x15 option codes: ALWAYS refused, byte 3 = 2; no code sets an option bit. L=4: echo.
 * - J (4A): L=10 (SLR) reply L=21: 3 = mode, 4-5 CW limit [0.1 rpm], 6-7 CCW limit [0.1 rpm],
 *   8-9 current limit, 10-11 CW max (30000), 12-13 CCW max (30000), 14-15 current max (1500),
 *   16-17 live current [0.1 A], 18-20 live rpm. L=8 (LORMETRO) reply L=18: 4-5 speed limit, 6-7
 *   current limit, 8-9 speed max, 10-11 current max, 12-13 rated current (1000), 14-15 live
 *   current, 16-17 live rpm. Byte 3 = 1 writes the limits (clamped to the maxima), 0 reads.
 * - C (43): L=70 with byte 3 <> 0 keeps the trace MUX configuration (bytes 4-67 Spur0..7, 68
 *   Traceintervall, 69 ring buffer) and echoes it; byte 3 = 0 answers with what it keeps.
 *   A cyclic C (L=3) is echoed.
 * - Trace memory: one sample per trace interval (byte 1..100: x 100 ms, above: 200 - byte ms)
 *   since the last erase (ring buffer: wraps at the depth, else stops full); a sample is 10 Int16
 *   LE: RPM, RPMref, Iq*10, Udc*10, T1*10, T2*10, Iqref*10, Id*10, servo signal, debug.
 *   F 00: L=7, bytes 3-6 = samples held, read pointer to the oldest. F 01: L = 3 + 20k, next
 *   k <= 6 samples. F FF 00 (L=5): erase, echo.
 * - G (47) block: L=0x83, motor pairs at 3..66, generator pairs 67..130 (rpm, I), list ends at
 *   rpm FF; blocks 36 and 37 hold the current profile. G with L=0x84 (block at 3, 128 bytes at
 *   4..131) keeps a new profile for that block.
 * - H (48): FF -> L=5, bytes 3-4 = 512 LE. 0..63 -> L=0x83, 32 Singles at 3+4n (A 0-15, B 16-31,
 *   C 32-47, FTB_D1..D8 48-63); the values change over time.
 * - DA/D8 (Aufschliessen/Abschliessen): reply L=4, byte 3 = 1. 4F/50/51 and 4B/4C/4D
 *   (Codieren/Decodieren): 4F/4B take bytes 0..127, 50/4C take 128..255 and answer the first 128
 *   result bytes, 51/4D answer the last 128 (the stand-in's own reversible XOR scheme).
 * - EE: echo (one zone). 2A: echo, then the bootloader answers single bytes: 33 -> 33, 34 -> 34,
 *   00 x7 -> "BL1.200", then the project byte -> 20, then echoes; a 2064-byte block (Boot_SLR)
 *   gets 3F 04 2A 00 6D. Reopening (FT_OpenEx) leaves the bootloader. Any other command: echo.
 * - For tests only: standin_set_options(b1, b2), standin_set_present(0/1) (0 = no device: no
 *   device listed, FT_OpenEx fails, nothing is ever answered), standin_reset() (fresh device).
 */
#include <stdint.h>
#include <string.h>
#include <math.h>
#include <time.h>
#include <pthread.h>

#define EXPORT __attribute__((visibility("default")))

static pthread_mutex_t mtx = PTHREAD_MUTEX_INITIALIZER;

static int present = 1;
static uint8_t opt1, opt2;

static uint8_t mem[256];            /* parameter image with identity at 224..244 */
static uint8_t password[8];         /* all zero = no password */
static float cal[2];
static uint16_t j_cw, j_ccw, j_cur; /* J limits */
static uint8_t mux_cfg[66];         /* C bytes 4..69: Spur0..7, Traceintervall, ring buffer */
static uint8_t profile[2][128];     /* G blocks 36, 37 */
static uint8_t code_in[256], code_out[256];

static int boot_mode, boot_step;

#define J_SPD_MAX 30000
#define J_CUR_MAX 1500
#define J_RATED 1000

/* reply queue */
#define QSIZE 8192
static uint8_t q[QSIZE];
static int qhead, qlen;

/* trace memory */
#define TRACE_MAX 65536
static int16_t trace[TRACE_MAX][10];
static int t_count, t_next, t_read_pos, t_read_left;
static double t_last;   /* time of the last recorded sample (s) */
static double t0;       /* start time for live values */
static int initialised;

static double now(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec + ts.tv_nsec / 1e9;
}

static int32_t rd32(int a) { return mem[a] | mem[a + 1] << 8 | mem[a + 2] << 16 | (uint32_t)mem[a + 3] << 24; }
static void wr16(uint8_t *p, int v) { p[0] = v & 0xFF; p[1] = (v >> 8) & 0xFF; }
static void wr32(uint8_t *p, int32_t v) { wr16(p, v & 0xFFFF); wr16(p + 2, (v >> 16) & 0xFFFF); }

static int trace_depth(void)
{
    int d = rd32(233);
    if (d <= 0 || d > TRACE_MAX) d = TRACE_MAX;
    return d;
}

static void reset_device(void)
{
    memset(mem, 0, sizeof mem);
    wr32(mem + 224, 12345);
    wr16(mem + 228, 880);
    mem[230] = 0x20;
    wr16(mem + 231, 150);
    wr32(mem + 233, 4096);
    memcpy(mem + 237, "SLRi", 4);
    /* a plausible parameter image (a zeroed one has no current range, ramps or ke): current range
       150.0 A (36/37), ramps 10 (62, 63), max speed 10000 rpm (146/147/184), 4 pole pairs (20),
       ke 0.01 Vs (Single at 44), Lq = Ld = 50 uH (Singles at 112, 116), R 10 mOhm (Single at 124),
       over-voltage start 60 V (Single at 140), base speeds 100.0 % (136/137, 144/145) with their
       limits at 100.0 % (168/169, 172/173), motor current 100 % (158/159) with its limit at 100
       (164/165), parameter version 880 (BCD, 190/191) and, as that version reads them, the four
       battery thresholds 50 > 48 > 46 > 44 V (0.01 V at 156, 132, 130, 102); a real controller
       always holds these */
    wr16(mem + 36, 1500);
    wr16(mem + 136, 1000); wr16(mem + 144, 1000); wr16(mem + 168, 1000); wr16(mem + 172, 1000);
    wr16(mem + 158, 100); wr16(mem + 164, 100);
    mem[190] = 0x80; mem[191] = 0x08;
    wr16(mem + 156, 5000); wr16(mem + 132, 4800); wr16(mem + 130, 4600); wr16(mem + 102, 4400);
    mem[62] = mem[63] = 10;
    wr16(mem + 146, 10000);
    mem[20] = 4;
    { float ke = 0.01f; memcpy(mem + 44, &ke, 4); }
    { float l = 50e-6f; memcpy(mem + 112, &l, 4); memcpy(mem + 116, &l, 4); }
    { float r = 0.01f; memcpy(mem + 124, &r, 4); }
    { float u = 60.0f; memcpy(mem + 140, &u, 4); }
    memset(password, 0, sizeof password);
    cal[0] = cal[1] = 1.0f;
    j_cw = j_ccw = J_SPD_MAX;
    j_cur = J_CUR_MAX;
    memset(mux_cfg, 0, sizeof mux_cfg);
    mux_cfg[64] = 1;                               /* Traceintervall */
    for (int b = 0; b < 2; b++) {                  /* a plain current profile: 8 points each */
        memset(profile[b], 0xFF, 128);
        for (int k = 0; k < 8; k++) {
            profile[b][2 * k] = (uint8_t)(k * 32);
            profile[b][2 * k + 1] = (uint8_t)(255 - k * 16 - b * 8);
            profile[b][64 + 2 * k] = (uint8_t)(k * 32);
            profile[b][64 + 2 * k + 1] = (uint8_t)(128 - k * 8 - b * 8);
        }
    }
    opt1 = opt2 = 0;
    boot_mode = boot_step = 0;
    qhead = qlen = 0;
    t_count = t_next = t_read_pos = t_read_left = 0;
    t0 = t_last = now();
    initialised = 1;
}

static void init(void) { if (!initialised) reset_device(); }

/* live values */
static double live_rpm(double t) { return 1500 + 500 * sin(t * 0.7); }
static double live_amps(double t) { return 20 + 10 * sin(t * 1.3); }

static void trace_record(void)
{
    int interval = mux_cfg[64] ? mux_cfg[64] : 1;
    /* the program's encoding (Trace_SLR_MUX): 1..100 = that many 100 ms, above = 200 - byte ms */
    double step = (interval <= 100 ? interval * 100 : 200 - interval) * 0.001, t = now();
    int depth = trace_depth(), ring = mux_cfg[65];
    int n = 0;
    while (t_last + step <= t && n < depth) {
        t_last += step;
        n++;
        if (t_count >= depth && !ring) continue;
        double s = t_last - t0;
        int16_t *v = trace[t_next];
        v[0] = (int16_t)live_rpm(s);
        v[1] = 1500;
        v[2] = (int16_t)(live_amps(s) * 10);
        v[3] = (int16_t)((48 + 2 * sin(s)) * 10);
        v[4] = (int16_t)((40 + 5 * sin(s * 0.1)) * 10);
        v[5] = (int16_t)((35 + 5 * sin(s * 0.12)) * 10);
        v[6] = 200;
        v[7] = (int16_t)(20 * cos(s * 1.3) * 10);
        v[8] = (int16_t)(1500 + 400 * sin(s * 0.5));
        v[9] = (int16_t)(t_next & 0x7FFF);
        t_next = (t_next + 1) % depth;
        if (t_count < depth) t_count++;
    }
    if (t_last + step <= t) t_last = t;      /* a long pause: skip what no depth can hold */
}

static void trace_erase(void)
{
    t_count = t_next = t_read_pos = t_read_left = 0;
    t_last = now();
}

static void qput(const uint8_t *b, int n)
{
    for (int i = 0; i < n && qlen < QSIZE; i++) q[(qhead + qlen++) % QSIZE] = b[i];
}

/* reply 3F L cmd data.. sum, data = n bytes from index 3 */
static void reply(uint8_t cmd, const uint8_t *data, int n)
{
    uint8_t r[260];
    int L = 3 + n, s = 0;
    r[0] = 0x3F; r[1] = (uint8_t)L; r[2] = cmd;
    if (n) memcpy(r + 3, data, n);
    for (int i = 0; i < L; i++) s += r[i];
    r[L] = s & 0xFF;
    qput(r, L + 1);
}

static void put_single(uint8_t *p, float f) { memcpy(p, &f, 4); }

static float h_value(int block, int n, double t)
{
    int idx = (block % 16) * 32 + n;       /* 0..511 inside a curve */
    double x = idx / 511.0;
    if (block < 16) return (float)(100 * x * (1 + 0.05 * sin(t)));               /* A */
    if (block < 32) return (float)(50 * sin(6.283 * x + t * 0.5));              /* B */
    if (block < 48) return (float)(20 + 10 * x + 2 * sin(t + 6.283 * x));      /* C */
    idx = (block - 48) % 2 * 32 + n;                                           /* FTB_D1..D8 */
    return (float)(20 * ((block - 48) / 2 + 1)) * (float)sin(6.283 * idx / 64.0 + t); /* +-20..+-160 of +-200 */
}

/* the stand-in's own coding: XOR with a running pattern, so coding twice gives the input back */
static void codec(void)
{
    for (int i = 0; i < 256; i++) code_out[i] = code_in[i] ^ (uint8_t)(0xA5 + 7 * i);
}

static void handle_frame(const uint8_t *f)
{
    int L = f[1];
    uint8_t cmd = f[2], d[256];
    double t = now() - t0;
    memset(d, 0, sizeof d);
    switch (cmd) {
    case 0x53: /* S */
        if (L == 3) {                                /* Regler_Status: d[k] is reply byte k+3 */
            wr16(d + 1, (int)live_rpm(t));
            wr16(d + 3, (int)(live_amps(t) * 10));
            d[41 - 3] = 0;
            d[61 - 3] = 2;
            reply(cmd, d, 59);
        } else if (f[3] == 0x01) {
            d[0] = opt1; d[1] = opt2;
            reply(cmd, d, 2);
        } else if (f[3] == 0x09) {
            put_single(d, cal[0]); put_single(d + 4, cal[1]);
            reply(cmd, d, 8);
        } else if (f[3] == 0x0A && L >= 12) {
            memcpy(&cal[0], f + 4, 4); memcpy(&cal[1], f + 8, 4);
            put_single(d, cal[0]); put_single(d + 4, cal[1]);
            reply(cmd, d, 8);
        } else reply(cmd, f + 3, L - 3);
        break;
    case 0x43: /* C */
        if (L == 70) {
            if (f[3] != 0) memcpy(mux_cfg, f + 4, 66);
            d[0] = f[3];
            memcpy(d + 1, mux_cfg, 66);
            reply(cmd, d, 67);
        } else reply(cmd, f + 3, L - 3);
        break;
    case 0x4A: { /* J */
        int slr = (L == 10);
        if (f[3] == 1) {
            int cw = f[4] | f[5] << 8, a, b;
            if (slr) { a = f[6] | f[7] << 8; b = f[8] | f[9] << 8; }
            else { a = 0; b = f[6] | f[7] << 8; }
            j_cw = cw > J_SPD_MAX ? J_SPD_MAX : cw;
            if (slr) j_ccw = a > J_SPD_MAX ? J_SPD_MAX : a;
            j_cur = b > J_CUR_MAX ? J_CUR_MAX : b;
        }
        d[0] = f[3];
        if (slr) {
            wr16(d + 1, j_cw); wr16(d + 3, j_ccw); wr16(d + 5, j_cur);
            wr16(d + 7, J_SPD_MAX); wr16(d + 9, J_SPD_MAX); wr16(d + 11, J_CUR_MAX);
            wr16(d + 13, (int)(live_amps(t) * 10));
            int r = (int)live_rpm(t);
            d[15] = r & 0xFF; d[16] = (r >> 8) & 0xFF; d[17] = (r >> 16) & 0xFF;
            reply(cmd, d, 18);
        } else {
            wr16(d + 1, j_cw); wr16(d + 3, j_cur);
            wr16(d + 5, J_SPD_MAX); wr16(d + 7, J_CUR_MAX); wr16(d + 9, J_RATED);
            wr16(d + 11, (int)live_amps(t)); wr16(d + 13, (int)live_rpm(t));
            reply(cmd, d, 15);
        }
        break;
    }
    case 0x47: { /* G */
        int b = f[3] == 36 ? 0 : f[3] == 37 ? 1 : -1;
        if (L == 0x84 && b >= 0) memcpy(profile[b], f + 4, 128);
        if (b >= 0) memcpy(d, profile[b], 128);
        else memset(d, 0xFF, 128);
        reply(cmd, d, 128);
        break;
    }
    case 0x48: /* H */
        if (f[3] == 0xFF) {
            wr16(d, 512);
            reply(cmd, d, 2);
        } else {
            for (int k = 0; k < 32; k++) put_single(d + 4 * k, h_value(f[3] % 64, k, t));
            reply(cmd, d, 128);
        }
        break;
    case 0x5A: /* Z, first half */
        if (L == 0x83) memcpy(mem, f + 3, 128);
        reply(cmd, NULL, 0);
        break;
    case 0x58: /* Z, second half and Parameterfile */
        if (L == 0x63) memcpy(mem + 128, f + 3, 96);
        reply(cmd, NULL, 0);
        break;
    case 0x9C:
        for (int i = 0; i < 128; i++) d[i] = mem[255 - i];
        reply(cmd, d, 128);
        break;
    case 0x9E:
        for (int i = 0; i < 128; i++) d[i] = mem[127 - i];
        reply(cmd, d, 128);
        break;
    case 0x4F: case 0x4B:
        memcpy(code_in, f + 3, 128);
        reply(cmd, NULL, 0);
        break;
    case 0x50: case 0x4C:
        memcpy(code_in + 128, f + 3, 128);
        codec();
        reply(cmd, code_out, 128);
        break;
    case 0x51: case 0x4D:
        reply(cmd, code_out + 128, 128);
        break;
    case 0xDA: case 0xD8:
        d[0] = 1;
        reply(cmd, d, 1);
        break;
    case 0x42: /* B */
        if (L == 3) {
            static const uint8_t none[8];
            d[0] = memcmp(password, none, 8) ? 1 : 0;
            reply(cmd, d, 1);
        } else if (L == 0x0B) {
            d[0] = memcmp(password, f + 3, 8) == 0 ? 0xFF : 0;
            reply(cmd, d, 1);
        } else if (L == 0x13) {
            if (memcmp(password, f + 3, 8) == 0) { memcpy(password, f + 11, 8); d[0] = 0xFF; }
            reply(cmd, d, 1);
        } else if (L == 0x15) {
            d[0] = 2;                                /* every option code is refused */
            reply(cmd, d, 1);
        } else reply(cmd, f + 3, L - 3);
        break;
    case 0x46: /* F */
        trace_record();
        if (f[3] == 0xFF) {
            trace_erase();
            reply(cmd, f + 3, L - 3);
        } else if (f[3] == 0) {
            wr32(d, t_count);
            t_read_left = t_count;
            t_read_pos = t_count < trace_depth() ? 0 : t_next;
            reply(cmd, d, 4);
        } else if (f[3] == 1) {
            int k = 0, depth = trace_depth();
            while (k < 6 && t_read_left > 0) {
                for (int c = 0; c < 10; c++) wr16(d + 20 * k + 2 * c, (uint16_t)trace[t_read_pos][c]);
                t_read_pos = (t_read_pos + 1) % depth;
                t_read_left--;
                k++;
            }
            reply(cmd, d, 20 * k);
        } else reply(cmd, f + 3, L - 3);
        break;
    case 0x2A:
        reply(cmd, f + 3, L - 3);
        boot_mode = 1;
        boot_step = 0;
        break;
    default:
        reply(cmd, f + 3, L - 3);
        break;
    }
}

static void boot_byte(uint8_t b)
{
    static const char ver[] = "BL1.200";
    uint8_t r = b;
    if (b == 0x33 && (boot_step == 0 || boot_step >= 10)) { boot_step = 1; r = 0x33; }
    else if (boot_step == 1 && b == 0x34) { boot_step = 2; r = 0x34; }
    else if (boot_step >= 2 && boot_step <= 8) { r = (uint8_t)ver[boot_step - 2]; boot_step++; }
    else if (boot_step == 9) { r = mem[230]; boot_step = 10; }
    qput(&r, 1);
}

/* ---------------- FT_* functions ---------------- */

EXPORT int FT_ListDevices(void *arg1, void *arg2, uint32_t flags)
{
    (void)arg2; (void)flags;
    pthread_mutex_lock(&mtx); init();
    if (arg1) *(int32_t *)arg1 = present ? 1 : 0;
    pthread_mutex_unlock(&mtx);
    return 0;
}

EXPORT int FT_OpenEx(void *desc, uint32_t flags, int32_t *handle)
{
    (void)desc; (void)flags;
    pthread_mutex_lock(&mtx); init();
    int st = 0;
    if (present) {
        *handle = 1;
        boot_mode = boot_step = 0;
        qhead = qlen = 0;
    } else {
        *handle = 0;
        st = 2;                                      /* FT_DEVICE_NOT_FOUND */
    }
    pthread_mutex_unlock(&mtx);
    return st;
}

EXPORT int FT_Close(int32_t h) { (void)h; return 0; }

EXPORT int FT_Write(int32_t h, const uint8_t *buf, int32_t n, int32_t *written)
{
    (void)h;
    pthread_mutex_lock(&mtx); init();
    if (written) *written = n > 0 ? n : 0;
    if (present && buf && n > 0) {
        trace_record();
        if (n == 2064) {                             /* Boot_SLR block */
            uint8_t r[5] = { 0x3F, 0x04, 0x2A, 0x00, 0x3F + 0x04 + 0x2A };
            qput(r, 5);
        } else if (boot_mode && n == 1) {
            boot_byte(buf[0]);
        } else if (buf[0] == 0x21 && n >= 4 && n >= buf[1] + 1 && buf[1] >= 3) {
            boot_mode = 0;
            qhead = qlen = 0;                        /* a new request: stale bytes are gone */
            handle_frame(buf);
        }
    }
    pthread_mutex_unlock(&mtx);
    return 0;
}

EXPORT int FT_Read(int32_t h, uint8_t *buf, int32_t n, int32_t *got)
{
    (void)h;
    pthread_mutex_lock(&mtx); init();
    int k = 0;
    while (k < n && qlen > 0) {
        buf[k++] = q[qhead];
        qhead = (qhead + 1) % QSIZE;
        qlen--;
    }
    if (got) *got = k;
    pthread_mutex_unlock(&mtx);
    return 0;
}

EXPORT int FT_GetQueueStatus(int32_t h, uint8_t *count)
{
    (void)h;
    pthread_mutex_lock(&mtx); init();
    *count = (uint8_t)(qlen > 255 ? 255 : qlen);
    pthread_mutex_unlock(&mtx);
    return 0;
}

EXPORT int FT_SetBaudRate(int32_t h, int32_t b) { (void)h; (void)b; return 0; }
EXPORT int FT_SetDataCharacteristics(int32_t h, uint8_t w, uint8_t s, uint8_t p) { (void)h; (void)w; (void)s; (void)p; return 0; }
EXPORT int FT_SetTimeouts(int32_t h, int32_t r, int32_t w) { (void)h; (void)r; (void)w; return 0; }
EXPORT int FT_SetFlowControl(int32_t h, int32_t f, uint8_t on, uint8_t off) { (void)h; (void)f; (void)on; (void)off; return 0; }
EXPORT int FT_SetLatencyTimer(int32_t h, uint8_t t) { (void)h; (void)t; return 0; }

EXPORT int FT_ResetDevice(int32_t h)
{
    (void)h;
    pthread_mutex_lock(&mtx); init();
    qhead = qlen = 0;
    pthread_mutex_unlock(&mtx);
    return 0;
}

EXPORT int FT_Purge(int32_t h, int32_t mask)
{
    (void)h;
    pthread_mutex_lock(&mtx); init();
    if (mask & 1) qhead = qlen = 0;
    pthread_mutex_unlock(&mtx);
    return 0;
}

/* ---------------- for tests only ---------------- */

EXPORT void standin_set_options(uint8_t b1, uint8_t b2)
{
    pthread_mutex_lock(&mtx); init();
    opt1 = b1; opt2 = b2;
    pthread_mutex_unlock(&mtx);
}

EXPORT void standin_set_present(int32_t p)
{
    pthread_mutex_lock(&mtx); init();
    present = p != 0;
    qhead = qlen = 0;
    pthread_mutex_unlock(&mtx);
}

EXPORT void standin_reset(void)
{
    pthread_mutex_lock(&mtx);
    reset_device();
    present = 1;
    pthread_mutex_unlock(&mtx);
}
