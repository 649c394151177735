/* pcanbasic.c - stand-in for PEAK's PCANBasic.dll and the apparatus behind the adapter.
 *
 * Not PEAK's library and no device: a plain native library with only the entry points that
 * src/I_PEAK.vb declares, so the program's own CAN code (I_PEAK, I_CAN) runs unchanged with
 * "Apparatus is simulated" off. Mono finds it through the dllmap in TELTEFEN.exe.config.
 * Build: gcc -shared -fPIC -o stubs/libpcanbasic.so stubs/pcanbasic.c
 *
 * One adapter is present: PCAN_USBBUS1 (handle 81), device number 1, or the number in the
 * environment variable PCAN_DEVICE_NUMBER. Behind it sit module 80 (controller with the IO-Link
 * master) and module 88 (ignition module). Each holds the FUN table, the eight FAN tables, a
 * data memory, IO-Link parameters (command 900) and a byte channel (commands 902, 815, 901),
 * starting from the identity and firmware values below. Frames are answered as I_CAN decodes
 * them: every write is stored and every read answered from what is stored; flash frames are
 * echoed. While the bus is idle each module sends its status frames (CAN_STAT) every 200 ms,
 * which is how the program finds it. Other module numbers never answer.
 * Module 80 also plays the apparatus behind it (block after command()): its outputs (FUN 9300)
 * open valves that move the sphere's and the storage's pressures in time, it runs the flow
 * pulses, reports its inputs (FUN 9299), heats the sphere and reads its RTD, counts the charge
 * amplifiers' samples and answers the IO-Link device-info request from each port's identity.
 * Module 88 also plays the ignition unit: its safety switch and wire inputs, a capacitor charged
 * and fired as its outputs and remote-control state say; module 80 also fills sphere and storage
 * to the set points and runs a test, its curve taken from SimCurve.dat (block before
 * CAN_Initialize).
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

typedef struct { uint32_t ID; uint8_t MSGTYPE; uint8_t LEN; uint8_t DATA[8]; } TPCANMsg;
typedef struct { uint32_t millis; uint16_t millis_overflow; uint16_t micros; } TPCANTimestamp;

#define ERR_OK 0x0u
#define ERR_QRCVEMPTY 0x20u
#define ERR_ILLHW 0x1400u
#define ERR_ILLPARAMTYPE 0x4000u
#define ERR_INITIALIZE 0x40000u
#define USBBUS1 81

enum { DEVICE_NUMBER = 1, API_VERSION = 5, CHANNEL_VERSION = 6, CHANNEL_CONDITION = 13 };

typedef struct { uint32_t addr; uint8_t v[4]; } cell;

typedef struct {
    int mi;
    uint8_t fun[4096][4];       /* little-endian, as the program's FunAll */
    uint8_t fan[8][256][4];     /* Vc Vs Vl Vf Pc Ps Pl Pf */
    cell mem[256]; int nmem;    /* data memory written by SendData */
    cell isdu[256]; int nisdu;  /* IO-Link parameters, addr = port << 16 | index */
    uint8_t req[48], resp[48]; int nreq, nresp, presp;  /* byte channel (commands 902/815/901) */
    const int (*stat)[2];       /* status frames: value FUN, FUN holding its status byte */
} module;

static const int stat80[][2] = { {4131, 4192}, {8234, 5230}, {8235, 5254}, {13494, 5230},
    {13495, 5254}, {9299, 5448}, {9304, 5452}, {17547, 5269}, {17562, 5284}, {17583, 5300}, {8251, 4192}, {0, 0} };
static const int stat88[][2] = { {4131, 4193}, {8234, 4193}, {8235, 4193}, {13734, 4193},
    {13735, 4193}, {17825, 9299}, {17829, 5536}, {0, 0} };

static module mods[2];
static int started, open_;
static uint32_t devno = 1;
static TPCANMsg rxq[256];
static unsigned rxhead, rxtail;
static double last_stat;

static double now_s(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static int fun_len(int fun)
{
    switch (fun & 0x7000) {
    case 0x1000: return 1;
    case 0x2000: return 2;
    default: return 4;
    }
}

static void set_fun(module *m, int fun, double val)
{
    uint32_t u;
    if ((fun & 0x7000) == 0x4000) { float f = (float)val; memcpy(&u, &f, 4); } else u = (uint32_t)(int32_t)val;
    for (int k = 0; k < 4; k++) m->fun[fun & 0xFFF][k] = (uint8_t)(u >> (8 * k));
}

static uint32_t get_fun(module *m, int fun)
{
    uint8_t *p = m->fun[fun & 0xFFF];
    return p[0] | p[1] << 8 | p[2] << 16 | (uint32_t)p[3] << 24;
}

/* bus order is high byte first; storage is little-endian */
static void from_bus(uint8_t *store, const uint8_t *bus, int n)
{
    for (int k = 0; k < n; k++) store[n - 1 - k] = bus[k];
}

static void to_bus(uint8_t *bus, const uint8_t *store, int n)
{
    for (int k = 0; k < n; k++) bus[k] = store[n - 1 - k];
}

static cell *find_cell(cell *c, int *n, uint32_t addr, int add)
{
    for (int i = 0; i < *n; i++) if (c[i].addr == addr) return &c[i];
    if (!add || *n >= 256) return NULL;
    memset(&c[*n], 0, sizeof(cell));
    c[*n].addr = addr;
    return &c[(*n)++];
}

static void start80(module *m);                     /* the apparatus of module 80, below command() */
static int command80(module *m, int cmd, int val);
static void start88(module *m);                     /* module 88 and the test run, before CAN_Initialize */
static void run(void);
static void written(module *m, int fun);
static uint8_t *sram80(int sub, int addr, uint8_t *p);

static void start(void)
{
    const char *e = getenv("PCAN_DEVICE_NUMBER");
    static const int status1[] = { 4192, 4193, 5230, 5254, 5269, 5284, 5300, 5448, 5452 };
    module *m = &mods[0];
    started = 1;
    if (e && atoi(e) > 0) devno = (uint32_t)atoi(e);
    /* module 80: controller, identity, firmware, IO-Link ready, ambient readings */
    m->mi = 80; m->stat = stat80;
    set_fun(m, 4128, 1); set_fun(m, 4129, 196);
    set_fun(m, 8234, 0x3B00); set_fun(m, 8235, 0x2529); set_fun(m, 8251, 0x2529);
    set_fun(m, 8790, 2112); set_fun(m, 8791, 1); set_fun(m, 9301, 4095); set_fun(m, 9302, 1023);
    set_fun(m, 13494, 22001); set_fun(m, 13495, 1);
    set_fun(m, 13496, 44335); set_fun(m, 13497, 538985283); set_fun(m, 13498, 44335); set_fun(m, 13499, 538985283);
    set_fun(m, 5291, 3); set_fun(m, 17580, 0.00122); set_fun(m, 5297, 3); set_fun(m, 17586, 1.01); set_fun(m, 17587, 2);
    set_fun(m, 17577, 4.096);
    set_fun(m, 17547, 1013.25); set_fun(m, 17562, 1013.25); set_fun(m, 17583, 21.45);
    set_fun(m, 5232, 0x40); set_fun(m, 5256, 0x40); set_fun(m, 5271, 0x40); set_fun(m, 5286, 0x40);  /* IO-Link devices operating */
    /* module 88: ignition module, identity and firmware */
    m = &mods[1];
    m->mi = 88; m->stat = stat88;
    set_fun(m, 4128, 1); set_fun(m, 4129, 196);
    set_fun(m, 8234, 0x3B20); set_fun(m, 8235, 0x2529);
    set_fun(m, 8790, 2112); set_fun(m, 8791, 12);
    set_fun(m, 13734, 22002); set_fun(m, 13735, 1);
    for (unsigned i = 0; i < sizeof status1 / sizeof status1[0]; i++) {
        set_fun(&mods[0], status1[i], 1);
        set_fun(&mods[1], status1[i], 1);
    }
    start80(&mods[0]);
    start88(&mods[1]);
}

static module *find_module(int mi)
{
    for (int i = 0; i < 2; i++) if (mods[i].mi == mi) return &mods[i];
    return NULL;
}

static void queue(uint32_t id, const uint8_t *d, int len)
{
    TPCANMsg *r = &rxq[rxtail++ & 255];
    memset(r, 0, sizeof *r);
    r->ID = id; r->LEN = (uint8_t)len;
    memcpy(r->DATA, d, len);
}

static void queue_status(void)
{
    for (int i = 0; i < 2; i++) {
        module *m = &mods[i];
        for (int s = 0; m->stat[s][0]; s++) {
            int fun = m->stat[s][0], n = fun_len(fun);
            uint8_t d[8] = { 0 };
            d[0] = (uint8_t)(n == 1 ? 2 : n == 2 ? 4 : (fun & 0x7000) == 0x4000 ? 8 : 6);
            d[1] = m->fun[m->stat[s][1] & 0xFFF][0];
            d[2] = (uint8_t)(fun >> 8); d[3] = (uint8_t)fun;
            to_bus(d + 4, m->fun[fun & 0xFFF], n);
            queue(0x400 + (m->mi % 8) * 16 + m->mi / 8, d, 4 + n);
        }
    }
}

/* commands arrive on CAN_CMD: byte 2 the module, bytes 5-6 the command, 7-8 the value */
static void command(module *m, int cmd, int val)
{
    static const int rfun[] = { 5464, 9562, 13660, 17758 }, wfun[] = { 5465, 9563, 13661, 17759 };
    cell *c;
    if (m == &mods[0] && command80(m, cmd, val)) cmd = 0;  /* the apparatus of module 80 answered */
    switch (cmd) {
    case 600:                                       /* setup / test: status 4126 shows test and setup bits */
        set_fun(m, 4126, get_fun(m, 4126) | 0x90);
        break;
    case 616:                                       /* reset */
        set_fun(m, 4126, 0);
        break;
    case 900:                                       /* IO-Link master */
        if (val >= 14 && val <= 17) {               /* typed ISDU read from port 5460, index 9558 */
            c = find_cell(m->isdu, &m->nisdu, (get_fun(m, 5460) & 0xFF) << 16 | (get_fun(m, 9558) & 0xFFFF), 0);
            set_fun(m, rfun[val - 14], 0);
            if (c) memcpy(m->fun[rfun[val - 14] & 0xFFF], c->v, 4);
        } else if (val >= 18 && val <= 21) {        /* typed ISDU write to port 5461, index 9559 */
            c = find_cell(m->isdu, &m->nisdu, (get_fun(m, 5461) & 0xFF) << 16 | (get_fun(m, 9559) & 0xFFFF), 1);
            if (c) {
                memset(c->v, 0, 4);
                memcpy(c->v, m->fun[wfun[val - 18] & 0xFFF], fun_len(wfun[val - 18]));
            }
        }
        set_fun(m, 5454, 0);                        /* not busy */
        set_fun(m, 5455, 0);                        /* no error */
        break;
    case 902:                                       /* byte channel: one request byte */
        if (m->nreq < 48) m->req[m->nreq++] = (uint8_t)val;
        break;
    case 815:                                       /* byte channel: the device answers the request */
        memcpy(m->resp, m->req, m->nreq);
        m->nresp = m->nreq; m->presp = 0; m->nreq = 0;
        break;
    case 901:                                       /* byte channel: next answer byte, 85 when idle */
        set_fun(m, 8208, m->presp < m->nresp ? m->resp[m->presp++] : 85);
        break;
    }
    set_fun(m, 12303, 0);                           /* command done */
}

/* The apparatus of module 80: the 20-litre sphere and the dust storage vessel behind the
 * controller. The outputs in FUN 9300 drive the valves (bits as C_Gen's bit_EV .. bit_PUMP):
 * while a valve is open the pressure it feeds moves towards its source with a time constant,
 * the sphere's Pv in FUN 17562 and the storage's Pz in FUN 17547 (mbar), and AV lets the
 * storage discharge into the sphere. The heater (TEMP) warms the sphere, whose temperature
 * FUN 17583 the RTD reads as a raw count in FUN_RTD_raw &H24B0. The inputs in FUN 9299 are the
 * apparatus's side (bits as bit_SES .. bit_FBIO, low = active): the hand-operated flaps are
 * set with the sphere line open (left closed, right open), the safety switch closed, no button
 * pressed, the igniter feedback low and the supply on. A flow pulse (FUN 5494 or 5495 set to
 * 30) opens the valve of the type in 5492/5493 for the time in 9586/9587 (10 ms units) and then
 * reports 40.
 * Command 849 (LV demand) starts the charge amplifiers' sample counter FUN &H2560 at 100 per
 * second. The IO-Link master answers the device-info request (0x20) on its byte channel from
 * each port's stored identity. apparatus80() moves everything to the present time; run() calls
 * it before each answer and each read. */
#define AMBIENT 21.45
static const struct { int bit, storage; double source, tau; } valves80[] = {
    { 64, 0, 0, 10 },                               /* VAC: the vacuum line */
    { 128, 0, 1013.25, 3 },                         /* AIR: vented to the air */
    { 256, 0, 2000, 20 },                           /* IGAS: fuel gas at 2 bar */
    { 2, 1, 30000, 10 },                            /* EV: compressed air at 30 bar */
    { 32, 1, 30000, 20 },                           /* MIX: the mixture bottle at 30 bar */
};
static const int pulse_bit[] = { 0, 64, 128, 256, 2, 32 };  /* flow pulse type 1 VAC .. 5 MIX */
static const struct { uint16_t vendor; uint32_t device; const char *serial; uint8_t mincycle, cycle; } iol80[4] = {
    { 0x0A51, 0x010203, "LV-B 210001", 20, 40 },    /* port 0: charge amplifier B */
    { 0x0A51, 0x020101, "PX-A 210002", 23, 50 },    /* port 1: pressure sensor A */
    { 0x0A51, 0x010203, "LV-A 210003", 20, 40 },    /* port 2: charge amplifier A */
    { 0x0A51, 0x020101, "PX-B 210004", 23, 50 },    /* port 3: pressure sensor B */
};
static struct {
    double t;                                       /* time the state was last moved to */
    int in;                                         /* inputs FUN 9299 */
    double pulse_end[2]; int pulse[2];              /* flow pulse on the sphere [0], storage [1] */
    double lv_start; int lv_n;                      /* LV demand: start and number of samples */
} a80;

static double get_funf(module *m, int fun)
{
    uint32_t u = get_fun(m, fun);
    float f;
    memcpy(&f, &u, 4);
    return f;
}

static void start80(module *m)
{
    a80.t = now_s();
    a80.in = 0x02 | 0x04 | 0x08 | 0x20 | 0x80;
    set_fun(m, 9299, a80.in);
}

/* moves pressures and temperature on by dt seconds with the valves as they are */
static void flow80(module *m, double dt)
{
    int out = get_fun(m, 9300);
    double p[2] = { get_funf(m, 17562), get_funf(m, 17547) }, t = get_funf(m, 17583), eq, heat;
    for (unsigned i = 0; i < sizeof valves80 / sizeof valves80[0]; i++)
        if (out & valves80[i].bit)
            p[valves80[i].storage] += (valves80[i].source - p[valves80[i].storage]) * dt / (valves80[i].tau + dt);
    if (out & 4) {                                  /* AV: 0.6 litres of storage into 20 litres */
        eq = (p[0] * 20 + p[1] * 0.6) / 20.6;
        p[0] += (eq - p[0]) * dt / (0.05 + dt);
        p[1] += (eq - p[1]) * dt / (0.05 + dt);
    }
    heat = out & 512 ? 60 : AMBIENT;                /* TEMP: the heater brings the sphere to 60 degrees */
    t += (heat - t) * dt / (30 + dt);
    set_fun(m, 17562, p[0]); set_fun(m, 17547, p[1]); set_fun(m, 17583, t);
    set_fun(m, 0x24B0, 1600 * (1 + 0.00385 * t) + 0.5);
}

static void apparatus80(double t)
{
    module *m = &mods[0];
    int i, n;
    for (;;) {                                      /* a pulse ending before t closes its valve on time */
        i = a80.pulse_end[0] && (!a80.pulse_end[1] || a80.pulse_end[0] <= a80.pulse_end[1]) ? 0 : 1;
        if (!a80.pulse_end[i] || a80.pulse_end[i] > t) break;
        flow80(m, a80.pulse_end[i] - a80.t);
        a80.t = a80.pulse_end[i];
        a80.pulse_end[i] = 0;
        set_fun(m, 9300, get_fun(m, 9300) & ~a80.pulse[i]);
        set_fun(m, 5494 + i, 40);
    }
    if (t > a80.t) flow80(m, t - a80.t);
    a80.t = t;
    set_fun(m, 9299, a80.in);
    n = (int)((t - a80.lv_start) * 100);
    if (a80.lv_n) set_fun(m, 0x2560, n < a80.lv_n ? n : a80.lv_n);
}

/* a FUN written by the program */
static void written80(module *m, int fun)
{
    int i = fun - 5494, type;
    if ((i == 0 || i == 1) && get_fun(m, fun) == 30) {
        type = get_fun(m, 5492 + i);
        a80.pulse[i] = type >= 1 && type <= 5 ? pulse_bit[type] : 0;
        a80.pulse_end[i] = a80.t + 0.01 * get_fun(m, 9586 + i);
        set_fun(m, 9300, get_fun(m, 9300) | a80.pulse[i]);
    }
}

/* commands of module 80 that the apparatus answers; 0 leaves the command to command() */
static int command80(module *m, int cmd, int val)
{
    uint8_t *r = m->resp, bcc = 0;
    int port = m->req[2];
    if (cmd == 849) {                               /* LV demand: val samples */
        a80.lv_start = a80.t; a80.lv_n = val;
        set_fun(m, 0x2560, 0);
        return 1;
    }
    if (cmd != 815 || m->nreq < 4 || m->req[0] != 0x20 || port > 3) return 0;
    memset(r, 0, 34);                               /* device info: cmd, length, port, ok, cycle times, */
    r[0] = 0x20; r[1] = 34; r[2] = (uint8_t)port; r[3] = 1;     /* vendor 10-11, device 12-14, serial 19-32 */
    r[4] = iol80[port].mincycle; r[5] = iol80[port].cycle;
    r[10] = (uint8_t)(iol80[port].vendor >> 8); r[11] = (uint8_t)iol80[port].vendor;
    r[12] = (uint8_t)(iol80[port].device >> 16); r[13] = (uint8_t)(iol80[port].device >> 8); r[14] = (uint8_t)iol80[port].device;
    memset(r + 19, ' ', 14);
    memcpy(r + 19, iol80[port].serial, strlen(iol80[port].serial));
    for (int k = 0; k < 33; k++) bcc ^= r[k];
    r[33] = bcc;
    m->nresp = 34; m->presp = 0; m->nreq = 0;
    return 1;
}

static void answer(const TPCANMsg *t)
{
    uint32_t kind = t->ID & 0xF80;
    const uint8_t *d = t->DATA;
    uint8_t r[8] = { 0 };
    module *m;
    int node = t->ID & 0x7F, sub = d[0], n;
    uint8_t *p = NULL;
    static uint8_t zero[4];
    cell *c;

    run();
    if (kind == 0x280) {                            /* CAN_CMD */
        if (t->LEN == 8 && (m = find_module(d[1]))) command(m, d[4] << 8 | d[5], d[6] << 8 | d[7]);
        return;
    }
    m = find_module((node >> 4) + 8 * (node & 15));
    if (!m) return;                                 /* no module there: no answer */
    if (kind == 0x700 || kind == 0x780) {           /* flash frames are acknowledged by echo */
        queue(t->ID, d, t->LEN);
        return;
    }
    if (kind != 0x480 || t->LEN < 4) return;        /* only PC_TX requests are answered */
    n = (sub & 0x0C) == 0x00 ? 1 : (sub & 0x0C) == 0x04 ? 2 : 4;
    switch (sub & 0xF0) {
    case 0x00: case 0x40:                           /* FUN write / read */
        p = m->fun[(d[2] << 8 | d[3]) & 0xFFF];
        break;
    case 0x10: case 0x50:                           /* FAN V tables */
        p = m->fan[(sub & 0x0C) >> 2][d[3]];
        break;
    case 0x20: case 0x60:                           /* FAN P tables */
        p = m->fan[4 + ((sub & 0x0C) >> 2)][d[3]];
        break;
    case 0x30: case 0x70:                           /* data memory, bank in SUBiD */
        c = find_cell(m->mem, &m->nmem, (uint32_t)((sub & 0x0C) >> 2) << 16 | d[2] << 8 | d[3], sub < 0x70);
        n = 4;
        p = c ? c->v : sub < 0x70 ? NULL : zero;
        break;
    }
    if (sub >= 0x70 && m == &mods[0]) p = sram80(sub, d[2] << 8 | d[3], p);
    if (!p) return;
    if (sub < 0x40) {
        if (t->LEN < 4 + n) return;
        from_bus(p, d + 4, n);
        if (n == 1) p[1] = p[2] = p[3] = 0;
        if (n == 2) p[2] = p[3] = 0;
        if ((sub & 0xF0) == 0x00) written(m, d[2] << 8 | d[3]);
    }
    r[0] = (uint8_t)(sub | 0x80); r[1] = d[1]; r[2] = d[2]; r[3] = d[3];
    to_bus(r + 4, p, n);
    queue(0x500 + (t->ID & 0x7F), r, 4 + n);
}

/* The ignition module 88 and the test run: module 88 charges its capacitor and fires the spark;
 * module 80 fills sphere and storage to the set points and runs a test, recording the pressure
 * curve in its data memory. run() moves both, with module 80's apparatus, to the present time
 * before each answer and each read; written() takes the program's writes.
 * Module 88: inputs FUN 9299 (b0 safety switch closed, b3 wire connected), sent as the status
 * byte of its FUN 17825 frame; outputs FUN 9300 as C_KXW sets them (SNC 64, CNO 128, GATE 256,
 * ENA 512). With ENA and CNO on, the charger raises the capacitor by HV_RATE volts a second up to
 * HV_MAX; GATE fires the spark, which empties it; with SNC and CNO both off it is shorted. The
 * monitor reads the voltage as a raw count FUN 9634 (HV_COUNT volts a count), and FUN 17825 is
 * that count times the calibration gain FUN 17828. In remote control (the state FUN 5536, sent as
 * the status byte of the FUN 17829 frame: 0 off, 1 wait, 2 charge, 3 loaded, 4 delay, 6 final)
 * the module drives its relays itself up to the spark: a set point FUN 17829 written when off or
 * final makes it wait, charge (5536 = 2 from the program) runs up to the set point and then
 * reports loaded, the start of a test run puts it into the delay, and the ignition fires it.
 * Module 80, automatic filling: while the program holds process control (FUN 5453 = 2), a level
 * control started with 1 in FUN 5494 (sphere, type 5492, set point 17772) or 5495 (storage, type
 * 5493, set point 17773, mbar) opens the valve of its type (as a flow pulse does) until the
 * pressure has passed the set point, then closes it and reports 20. The hand-operated flaps are
 * turned as the operator does in a test run: the right one (sphere line) closed a second after
 * both level controls are deselected, or, in a preparation by hand (green light on, FUN 5448 = 0),
 * a second after the program clears the outputs (FUN 9300 = 0); the left one (outlet) opened when
 * the test run ends, the right one opened again when a rinse then opens AV, both back when the
 * program returns the controller to auto mode (FUN 5447 = 1).
 * Module 80, test run (type written to FUN 8497): FUN 5447 shows 0 while it runs, and the green
 * light is off (FUN 5448 = 1). The storage is dispersed into the sphere (AV) after TD ms, and the
 * ignition follows the ignition delay FUN 17727 later (module 88 sparks if loaded). The pressure
 * curve is the reference curve of SimCurve.dat in the program folder (1 m3 for type 843, no
 * concentration for 844, dust otherwise), set on the sphere's pressure before the test; its
 * samples (5 a millisecond, mbar over the air, channel A in the high half) fill the data memory
 * from address 0 in steps of 4.
 * A second after the start the controller has evaluated it into FUN 9538 and 17703 .. 17729
 * (initial and ignition pressure, peak and its time, steepest rise over 1 and 2 ms and where)
 * and reports 1 in FUN 5447. */
#define HV_RATE 250.0
#define HV_MAX 1100.0
#define HV_COUNT 1.306
#define TD 10
#define CURVE_MAX 15001
static struct {
    double t;                                       /* time the state was last moved to */
    double u;                                       /* capacitor voltage */
} a88;
static struct {
    int filled;                                     /* a level control reached its set point */
    int manual;                                     /* green light on: preparation by hand */
    double deselect;                                /* both level controls deselected at, or 0 */
    double start;                                   /* test run started at, or 0 */
    int kswi, av, fired, n;                         /* type, AV open, ignited, samples recorded */
    double pa;                                      /* sphere over the air before the test, mbar */
    int16_t c[2][CURVE_MAX];                        /* the curve, channel A and B */
} run80;

static void start88(module *m)
{
    set_fun(m, 9299, 0x09);                         /* safety switch closed, wire connected */
    set_fun(m, 5539, 3); set_fun(m, 17828, HV_COUNT);   /* monitor calibrated */
}

static void ignition88(double t)
{
    module *m = &mods[1];
    int out = get_fun(m, 9300), state = get_fun(m, 5536);
    double dt = a88.t ? t - a88.t : 0;
    a88.t = t;
    if (state >= 2 && state <= 5) {                 /* remote control */
        if (state == 2) {
            a88.u += HV_RATE * dt;
            if (a88.u >= get_funf(m, 17829)) { a88.u = get_funf(m, 17829); set_fun(m, 5536, 3); }
        }
    } else if (out & 0x100) {
        a88.u = 0;                                  /* GATE: the spark */
    } else if ((out & 0x280) == 0x280) {
        a88.u += HV_RATE * dt;
        if (a88.u > HV_MAX) a88.u = HV_MAX;
    } else if (!(out & 0xC0)) {
        a88.u = 0;
    }
    set_fun(m, 9634, (int)(a88.u / HV_COUNT + 0.5));
    set_fun(m, 17825, get_fun(m, 9634) * get_funf(m, 17828));
}

static void level80(double t)
{
    module *m = &mods[0];
    int i, type, step, bit;
    double p, sp;
    for (i = 0; i < 2; i++) {
        type = get_fun(m, 5492 + i); step = get_fun(m, 5494 + i);
        bit = type >= 1 && type <= 5 ? pulse_bit[type] : 0;
        if (get_fun(m, 5453) != 2 || !bit || (step != 1 && step != 2)) continue;
        p = get_funf(m, i ? 17547 : 17562); sp = get_funf(m, i ? 17773 : 17772);
        if (step == 1) {
            set_fun(m, 9300, get_fun(m, 9300) | bit);
            set_fun(m, 5494 + i, 2);
        } else if (type == 1 ? p < sp : p > sp) {
            set_fun(m, 9300, get_fun(m, 9300) & ~bit);
            set_fun(m, 5494 + i, 20);
            run80.filled = 1;
        }
    }
    if (run80.deselect && t - run80.deselect >= 1) {
        a80.in &= ~0x20;
        run80.deselect = 0;
    }
}

/* the reference curve ix of SimCurve.dat: per curve a 2000-byte record, then A and B as counts
 * and samples */
static int read_curve(int ix)
{
    FILE *f = fopen("SimCurve.dat", "rb");
    int32_t count = 0, n = 0;
    int ok = f && fread(&count, 4, 1, f) == 1 && count > ix;
    for (int k = 0; ok && k <= ix; k++)
        for (int ch = 0; ok && ch < 2; ch++) {
            if (ch == 0) ok = fseek(f, 2000, SEEK_CUR) == 0;
            ok = ok && fread(&n, 4, 1, f) == 1 && n >= 0 && n <= CURVE_MAX;
            if (ok && k == ix) ok = fread(run80.c[ch], 2, n, f) == (size_t)n;
            else if (ok) ok = fseek(f, 2L * n, SEEK_CUR) == 0;
        }
    if (f) fclose(f);
    return ok ? n : 0;
}

/* evaluation of channel ch: results in FUN base + ch, base + 2 + ch ... as the program reads them */
static void evaluate(module *m, int ch, int tz)
{
    int16_t *c = run80.c[ch];
    int i, top = 0, sa = 0, sb = 0, ia = 0, ib = 0, z = 5 * tz < run80.n ? 5 * tz : 0;
    for (i = 1; i < run80.n; i++) if (c[i] > c[top]) top = i;
    for (i = z; i + 10 < run80.n && i < top; i++) {
        if (c[i + 5] - c[i] > sa) { sa = c[i + 5] - c[i]; ia = i; }
        if (c[i + 10] - c[i] > sb) { sb = c[i + 10] - c[i]; ib = i; }
    }
    set_fun(m, 17703 + ch, c[0] / 1000.0);          /* Pa */
    set_fun(m, 17705 + ch, c[z] / 1000.0);          /* Pz */
    set_fun(m, 17709 + ch, TD);                     /* td */
    set_fun(m, 17711 + ch, (ia + 2.5) / 5);         /* steepest rise over 1 ms: where, pressure */
    set_fun(m, 17715 + ch, (c[ia] + c[ia + 5] - 2 * c[z]) / 2000.0);
    set_fun(m, 17713 + ch, (ib + 5) / 5.0);         /* over 2 ms */
    set_fun(m, 17717 + ch, (c[ib] + c[ib + 10] - 2 * c[z]) / 2000.0);
    set_fun(m, 17719 + ch, (c[top] - c[z]) / 1000.0);   /* Pex and its time */
    set_fun(m, 17721 + ch, top / 5.0);
    set_fun(m, 17723 + ch, sa);                     /* bar/s: mbar a ms */
    set_fun(m, 17725 + ch, sb / 2);
}

static void testrun80(double t)
{
    module *m = &mods[0], *k = &mods[1];
    double s = t - run80.start;
    int tv = (int)get_funf(m, 17727), ch, i;
    if (!run80.start) return;
    if (!run80.av && !run80.fired && s >= TD / 1000.0) {
        set_fun(m, 9300, get_fun(m, 9300) | 4);     /* disperse */
        run80.av = 1;
        if (s >= (TD + tv) / 1000.0)                /* all of it since the last call */
            for (i = 0; i < tv; i++) flow80(m, 0.001);
    }
    if (!run80.fired && s >= (TD + tv) / 1000.0) {
        set_fun(m, 9300, get_fun(m, 9300) & ~4);
        run80.av = 0; run80.fired = 1;
        if (get_fun(k, 5536) == 4) {                /* module 88 sparks */
            a88.u = 0;
            set_fun(k, 5536, 6);
        }
    }
    if (s < 1) return;
    run80.n = read_curve(run80.kswi == 843 ? 4 : run80.kswi == 844 ? 1 : 2);
    if (!run80.n) {                                 /* no reference curve: no explosion */
        run80.n = 1001;
        memset(run80.c, 0, sizeof run80.c);
    }
    for (ch = 0; ch < 2; ch++) {                    /* set on the sphere's pressure */
        int16_t shift = (int16_t)(run80.pa - run80.c[ch][0]);
        for (i = 0; i < run80.n; i++) run80.c[ch][i] += shift;
        evaluate(m, ch, TD + tv);
    }
    set_fun(m, 9538, 200);                          /* resolution: 200 us a sample */
    set_fun(m, 17729, TD + tv);
    set_fun(m, 9541, tv);                           /* AV open, ms */
    set_fun(m, 5447, 1);
    a80.in |= 0x10;
    run80.start = 0;
}

static void run(void)
{
    double t = now_s();
    apparatus80(t);
    ignition88(t);
    level80(t);
    testrun80(t);
}

/* a FUN written by the program */
static void written(module *m, int fun)
{
    if (m == &mods[0]) written80(m, fun);
    if (m == &mods[1]) {
        if (fun == 17829 && (get_fun(m, 5536) == 0 || get_fun(m, 5536) == 6)) set_fun(m, 5536, 1);
        return;
    }
    if ((fun == 5492 || fun == 5493) && run80.filled && !get_fun(m, 5492) && !get_fun(m, 5493)) {
        run80.deselect = now_s();
        run80.filled = 0;
    }
    if (fun == 9300 && (get_fun(m, 9300) & 4) && (a80.in & 0x30) == 0x10)
        a80.in |= 0x20;                             /* the rinse blows through: right flap open */
    if (fun == 5448) run80.manual = get_fun(m, 5448) == 0;
    if (fun == 9300 && run80.manual && !get_fun(m, 9300))   /* filled by hand: sphere line closed */
        run80.deselect = now_s();
    if (fun == 5447 && get_fun(m, 5447) == 1) {     /* auto mode: the flaps back for the next test */
        a80.in = (a80.in & ~0x10) | 0x20;
        run80.deselect = run80.manual = 0;
    }
    if (fun == 8497) {
        run80.start = now_s(); run80.kswi = get_fun(m, 8497);
        run80.av = run80.fired = run80.n = run80.manual = 0;
        run80.pa = get_funf(m, 17562) - 1013.25;
        set_fun(m, 5447, 0); set_fun(m, 5448, 1);
        if (get_fun(&mods[1], 5536) == 3) set_fun(&mods[1], 5536, 4);
    }
}

/* a read of the data memory: bank 0 holds the recorded curve */
static uint8_t *sram80(int sub, int addr, uint8_t *p)
{
    static uint8_t v[4];
    int i = addr / 4;
    if ((sub & 0x0C) || addr % 4 || i >= run80.n) return p;
    v[0] = (uint8_t)run80.c[1][i]; v[1] = (uint8_t)(run80.c[1][i] >> 8);
    v[2] = (uint8_t)run80.c[0][i]; v[3] = (uint8_t)(run80.c[0][i] >> 8);
    return v;
}

uint32_t CAN_Initialize(uint8_t Channel, uint16_t Btr0Btr1, uint8_t HwType, uint32_t IOPort, uint16_t Interrupt)
{
    (void)Btr0Btr1; (void)HwType; (void)IOPort; (void)Interrupt;
    if (!started) start();
    if (Channel != USBBUS1) return ERR_ILLHW;
    open_ = 1;
    return ERR_OK;
}

uint32_t CAN_Uninitialize(uint8_t Channel)
{
    if (Channel != USBBUS1 || !open_) return ERR_INITIALIZE;
    open_ = 0;
    rxhead = rxtail = 0;
    return ERR_OK;
}

uint32_t CAN_Reset(uint8_t Channel)
{
    if (Channel != USBBUS1 || !open_) return ERR_INITIALIZE;
    rxhead = rxtail = 0;
    return ERR_OK;
}

uint32_t CAN_GetStatus(uint8_t Channel)
{
    return Channel == USBBUS1 && open_ ? ERR_OK : ERR_INITIALIZE;
}

uint32_t CAN_Read(uint8_t Channel, TPCANMsg *MessageBuffer, TPCANTimestamp *TimestampBuffer)
{
    double t = now_s();
    if (Channel != USBBUS1 || !open_) return ERR_INITIALIZE;
    run();
    if (rxhead == rxtail && t - last_stat >= 0.2) {
        last_stat = t;
        queue_status();
    }
    if (rxhead == rxtail) return ERR_QRCVEMPTY;
    *MessageBuffer = rxq[rxhead++ & 255];
    if (TimestampBuffer) {
        uint64_t us = (uint64_t)(t * 1e6);
        TimestampBuffer->millis = (uint32_t)(us / 1000);
        TimestampBuffer->millis_overflow = (uint16_t)(us / 1000 >> 32);
        TimestampBuffer->micros = (uint16_t)(us % 1000);
    }
    return ERR_OK;
}

uint32_t CAN_Write(uint8_t Channel, TPCANMsg *MessageBuffer)
{
    if (Channel != USBBUS1 || !open_) return ERR_INITIALIZE;
    answer(MessageBuffer);
    return ERR_OK;
}

uint32_t CAN_FilterMessages(uint8_t Channel, uint32_t FromID, uint32_t ToID, uint8_t Mode)
{
    (void)FromID; (void)ToID; (void)Mode;
    return Channel == USBBUS1 && open_ ? ERR_OK : ERR_INITIALIZE;
}

uint32_t CAN_GetValue(uint8_t Channel, uint8_t Parameter, void *Buffer, uint32_t BufferLength)
{
    if (!started) start();
    switch (Parameter) {
    case API_VERSION:
        snprintf(Buffer, BufferLength, "1.0.0.0");
        return ERR_OK;
    case CHANNEL_VERSION:
        if (Channel != USBBUS1) return ERR_ILLHW;
        snprintf(Buffer, BufferLength, "PCAN-USB stand-in (stubs/pcanbasic.c)\nno device");
        return ERR_OK;
    case CHANNEL_CONDITION:
        if (BufferLength < 4) return ERR_ILLPARAMTYPE;
        *(uint32_t *)Buffer = Channel == USBBUS1;
        return ERR_OK;
    case DEVICE_NUMBER:
        if (Channel != USBBUS1) return ERR_ILLHW;
        if (BufferLength < 4) return ERR_ILLPARAMTYPE;
        *(uint32_t *)Buffer = devno;
        return ERR_OK;
    }
    return ERR_ILLPARAMTYPE;
}

uint32_t CAN_SetValue(uint8_t Channel, uint8_t Parameter, void *Buffer, uint32_t BufferLength)
{
    if (Channel != USBBUS1) return ERR_ILLHW;
    if (Parameter == DEVICE_NUMBER && BufferLength >= 4) devno = *(uint32_t *)Buffer;
    return ERR_OK;
}

uint32_t CAN_GetErrorText(uint32_t Error, uint16_t Language, char *Buffer)
{
    (void)Language;
    snprintf(Buffer, 256, Error == ERR_OK ? "No error" : Error == ERR_QRCVEMPTY ? "Receive queue is empty"
             : Error == ERR_INITIALIZE ? "Channel is not initialized" : "Error 0x%X", Error);
    return ERR_OK;
}
