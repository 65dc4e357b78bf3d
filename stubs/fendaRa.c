/* Stand-in for fendaRa.dll, the library that talks to the blood-pressure monitor or pedometer
 * (CommonInc.vb, Module fendaRa). Built as libfendaRa.so next to the exe, where Mono finds it for
 * "fendaRa.dll". It emulates one connected device described by the text file that the
 * environment variable FENDARA_DEVICE names; no variable or no file means no device connected.
 *
 * Device file: one item a line, fields split by blanks; lines starting with '#' are comments.
 *   type bp|np             blood-pressure monitor (Occ_Init(0), the default) or pedometer (Occ_Init(1))
 *   name NAME              model name (Occ_GetDeviceList); when the program names a model
 *                          (Occ_SetConnectDeviceName) it must be this one
 *   id ID                  model id: sDeviceInfo.device_name (<= 9 chars)
 *   serial S, revision R   sDeviceInfo.serial (<= 15 chars) and revision (<= 9)
 *   world N, target N      sDeviceInfo.world (region) and target (the device's current user slot:
 *                          0 the first user, 1 the second, as Occ_SetUserKbn numbers them)
 *   error N                every transfer ends with OCC_STATUS N (14 = E_CLOCK, clock not set)
 *   bp DATE TIME SYS DIA PULSE SERIAL USER [FIELD=N ...]
 *                          one reading: DATE yyyy/MM/dd, TIME HH:mm:ss, USER its user slot (as
 *                          target); FIELD any of sBpData's bpkbn fpulse_flg memo move_flg
 *                          ms_number ms_cnt ms_setcnt
 *   week DATE SERIAL N*16, month DATE SERIAL N*16
 *                          weekly / monthly sums, where the model keeps them, in sBpSumData order:
 *                          morning normal night total sys, the same for dia, pulse and count
 *   day DATE STEPS AEROBIC MINUTES KCAL DISTANCE FAT SERIAL
 *                          one walking day (distance in 1/100 km or mile, fat in 1/10 g); the lines
 *   steps N*24, aerobic N*24, worn N*24, event N*24   after it give its hours
 *   walkinfo SPEC1 SPEC2 HEIGHT WEIGHT STRIDE          sNpInfo (Occ_GetWalkingInfo, after the days' download)
 *
 * Protocol. Occ_GetDeviceInfo answers in any state. Occ_Init(mode), Occ_SetConnectDeviceName,
 * Occ_OpenDevice: 0 = open; E_TIMEOUT no device, E_FILE bad file, E_PRODUCT other type or name.
 * Occ_StartDownload (readings of the Occ_SetUserKbn slot, or walking days) and
 * Occ_StartDownload_WeekData / _MonthData start a transfer. Each poll (Occ_GetStatus,
 * Occ_GetDownloadStatus) moves it a quarter on: Occ_GetStatus says E_BUSY until it ends with OK or
 * the file's error (Occ_Abort ends it with E_ABORT), Occ_GetDownloadStatus says the percentage.
 * Then Occ_GetDataCnt, Occ_SetDataCurrent(i), Occ_GetBpData or Occ_GetWalkingData (and the week
 * and month twins; Occ_GetWalkingInfo after walking days) read what came, until Occ_End or the
 * next Occ_Init. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

enum { OK = 0, NG = 1, E_BUSY = 2, E_TIMEOUT = 4, E_FILE = 9, E_PRODUCT = 10, E_ABORT = 11 };
enum { T_DATA, T_WEEK, T_MONTH };

typedef struct { int sys, dia, pulse, ms_number, ms_cnt, ms_setcnt, memo, move_flg, fpulse_flg,
	bpkbn, serial, userkbn; char bp_date[11], bp_time[9]; } sBpData;
typedef struct { char bp_date[11]; int serial, v[16]; } sBpSumData;
typedef struct { char device_name[10], revision[10], serial[16]; int world, target; } sDeviceInfo;
typedef struct { char ndate[12]; int nwalk, nwalks, twalks, carorie, distance, fat_burn, day_serial;
	short time_nwalk[24], time_nwalks[24]; unsigned char armsflg[24], eventflg[24]; } sNpDay;
typedef struct { unsigned char spec1, spec2; short height, weight, stride; } sNpInfo;
_Static_assert(sizeof(sBpData) == 68 && sizeof(sBpSumData) == 80 && sizeof(sDeviceInfo) == 44
	&& sizeof(sNpDay) == 184 && sizeof(sNpInfo) == 8, "layouts of CommonInc.vb");

static const char *bpflags[] = {"ms_number", "ms_cnt", "ms_setcnt", "memo", "move_flg", "fpulse_flg", "bpkbn"};

static struct {
	int np, world, target, error, nbp, nsum[2], nday;
	char name[64], id[10], serial[16], revision[10];
	sBpData *bp; sBpSumData *sum[2]; sNpDay *day; sNpInfo walk;
} dev;
static int mode, opened, userkbn = -1, cur[3], xfer = -1, progress, st, got;
static int nsel, *sel;
static char want[64];

static void text(char *dst, int size, const char *s) { snprintf(dst, size, "%s", s ? s : ""); }

static int ints(char *s, int *v, int n)   /* reads up to n numbers, says how many */
{
	int i;
	for (i = 0; i < n; i++) {
		char *e;
		v[i] = (int)strtol(s, &e, 10);
		if (e == s) break;
		s = e;
	}
	return i;
}

static void *grow(void *p, int n, size_t size) { return realloc(p, (n + 1) * size); }

static int parse(char *line)
{
	char *k = strtok(line, " \t\r\n"), *r = strtok(NULL, "\r\n"), d[16], t[16];
	int v[24], n = 0, i;
	if (!k || *k == '#') return 1;
	if (!r) r = "";
	if (!strcmp(k, "type")) { sscanf(r, "%15s", d); dev.np = !strcmp(d, "np"); return 1; }
	if (!strcmp(k, "name")) { sscanf(r, "%63s", dev.name); return 1; }
	if (!strcmp(k, "id")) { sscanf(r, "%9s", dev.id); return 1; }
	if (!strcmp(k, "serial")) { sscanf(r, "%15s", dev.serial); return 1; }
	if (!strcmp(k, "revision")) { sscanf(r, "%9s", dev.revision); return 1; }
	if (!strcmp(k, "world")) return ints(r, &dev.world, 1);
	if (!strcmp(k, "target")) return ints(r, &dev.target, 1);
	if (!strcmp(k, "error")) return ints(r, &dev.error, 1);
	if (!strcmp(k, "bp")) {
		sBpData b = {0};
		if (sscanf(r, "%15s %15s %d %d %d %d %d %n", d, t, &b.sys, &b.dia, &b.pulse, &b.serial,
			&b.userkbn, &n) < 7) return 0;
		for (char *f = strtok(r + n, " \t"); f; f = strtok(NULL, " \t")) {
			char *eq = strchr(f, '=');
			for (i = 0; i < 7 && !(eq && !strncmp(f, bpflags[i], eq - f) && !bpflags[i][eq - f]); i++);
			if (i == 7) return 0;
			(&b.ms_number)[i] = atoi(eq + 1);   /* ms_number .. bpkbn follow each other */
		}
		text(b.bp_date, 11, d); text(b.bp_time, 9, t);
		dev.bp = grow(dev.bp, dev.nbp, sizeof b);
		dev.bp[dev.nbp++] = b;
		return 1;
	}
	if (!strcmp(k, "week") || !strcmp(k, "month")) {
		int m = k[0] == 'm';
		sBpSumData s = {0};
		if (sscanf(r, "%15s %n", d, &n) < 1 || ints(r + n, &s.serial, 17) < 17) return 0;
		text(s.bp_date, 11, d);
		dev.sum[m] = grow(dev.sum[m], dev.nsum[m], sizeof s);
		dev.sum[m][dev.nsum[m]++] = s;
		return 1;
	}
	if (!strcmp(k, "day")) {
		sNpDay y = {0};
		if (sscanf(r, "%15s %n", d, &n) < 1 || ints(r + n, &y.nwalk, 7) < 7) return 0;
		text(y.ndate, 12, d);
		dev.day = grow(dev.day, dev.nday, sizeof y);
		dev.day[dev.nday++] = y;
		return 1;
	}
	if (!strcmp(k, "steps") || !strcmp(k, "aerobic") || !strcmp(k, "worn") || !strcmp(k, "event")) {
		sNpDay *y = dev.nday ? &dev.day[dev.nday - 1] : NULL;
		if (!y || ints(r, v, 24) < 24) return 0;
		for (i = 0; i < 24; i++) switch (k[0]) {
			case 's': y->time_nwalk[i] = v[i]; break;
			case 'a': y->time_nwalks[i] = v[i]; break;
			case 'w': y->armsflg[i] = v[i]; break;
			default: y->eventflg[i] = v[i];
		}
		return 1;
	}
	if (!strcmp(k, "walkinfo")) {
		if (ints(r, v, 5) < 5) return 0;
		dev.walk = (sNpInfo){v[0], v[1], v[2], v[3], v[4]};
		return 1;
	}
	return 0;
}

static int load(void)   /* reads the device file into dev */
{
	const char *path = getenv("FENDARA_DEVICE");
	char line[1024];
	int no = 0, ok = 1;
	FILE *f = path && *path ? fopen(path, "r") : NULL;
	if (!f) return E_TIMEOUT;
	free(dev.bp); free(dev.sum[0]); free(dev.sum[1]); free(dev.day);
	memset(&dev, 0, sizeof dev);
	while (ok && fgets(line, sizeof line, f)) {
		no++;
		if (!(ok = parse(line))) fprintf(stderr, "fendaRa: %s:%d: not understood\n", path, no);
	}
	fclose(f);
	return ok ? OK : E_FILE;
}

static void reset(int m)
{
	mode = m; opened = 0; userkbn = -1; xfer = -1; progress = 0;
	st = OK; got = 0; nsel = 0; want[0] = 0;
	memset(cur, 0, sizeof cur);
}

static void finish(void)
{
	progress = 100;
	st = dev.error ? dev.error : OK;
	if (st == OK && xfer == T_DATA) {   /* picks the records of this user */
		int n = dev.np ? dev.nday : dev.nbp;
		sel = realloc(sel, (n + 1) * sizeof *sel);
		nsel = 0;
		for (int i = 0; i < n; i++)
			if (dev.np || userkbn < 0 || dev.bp[i].userkbn == userkbn)
				sel[nsel++] = i;
	}
	if (st == OK) got |= 1 << xfer;
	xfer = -1;
}

static int start(int kind)
{
	if (!opened || xfer >= 0) return NG;
	xfer = kind; progress = 0; st = E_BUSY; got &= ~(1 << kind);
	if (kind == T_DATA) cur[0] = 0;
	return OK;
}

static int poll(void) { if (xfer >= 0 && (progress += 25) >= 100) finish(); return st; }

static void put(char *buf, const char *s)   /* fills a program's buffer of spaces, not past its end */
{
	size_t cap = buf ? strlen(buf) : 0, n = strlen(s);
	if (!buf) return;
	memset(buf, ' ', cap);
	memcpy(buf, s, n < cap ? n : cap);
}

static int ready(void) { return opened ? OK : load(); }

int Occ_Init(int m) { reset(m); return OK; }
int Occ_End(void) { reset(mode); return OK; }
int Occ_Abort(void) { if (xfer >= 0) { xfer = -1; st = E_ABORT; } return OK; }
int Occ_SetConnectDeviceName(char *name) { sscanf(name ? name : "", "%63s", want); return OK; }

int Occ_GetDeviceList(int m, char *models, char *ids)
{
	char s[80];
	if (ready() != OK) { put(models, ""); put(ids, ""); return OK; }
	snprintf(s, sizeof s, "%s,", dev.name); put(models, s);
	snprintf(s, sizeof s, "%s,", dev.id); put(ids, s);
	return OK;
}

int Occ_OpenDevice(void)
{
	int r = load();
	if (r == OK && (dev.np != (mode == 1) || (want[0] && strcasecmp(want, dev.name)))) r = E_PRODUCT;
	opened = r == OK; got = 0; xfer = -1;
	return r;
}


int Occ_GetDeviceInfo(sDeviceInfo *p)
{
	int r = ready();
	memset(p, 0, sizeof *p);
	if (r != OK) return r;
	text(p->device_name, 10, dev.id); text(p->revision, 10, dev.revision);
	memcpy(p->serial, dev.serial, 16);
	p->world = dev.world; p->target = dev.target;
	return OK;
}

int Occ_SetUserKbn(int k) { userkbn = k; return OK; }
int Occ_StartDownload(void) { return start(T_DATA); }
int Occ_StartDownload_WeekData(void) { return start(T_WEEK); }
int Occ_StartDownload_MonthData(void) { return start(T_MONTH); }
int Occ_GetStatus(void) { return poll(); }
int Occ_GetDownloadStatus(void) { poll(); return progress; }

static int count(int kind) { return !(got & 1 << kind) ? 0 : kind == T_DATA ? nsel : dev.nsum[kind - 1]; }
static int pick(int kind, int no) { if (no < 0 || no >= count(kind)) return NG; cur[kind] = no; return OK; }

int Occ_GetDataCnt(void) { return count(T_DATA); }
int Occ_GetWeekDataCnt(void) { return count(T_WEEK); }
int Occ_GetMonthDataCnt(void) { return count(T_MONTH); }
int Occ_SetDataCurrent(int no) { return pick(T_DATA, no); }
int Occ_SetWeekDataCurrent(int no) { return pick(T_WEEK, no); }
int Occ_SetMonthDataCurrent(int no) { return pick(T_MONTH, no); }

int Occ_GetBpData(sBpData *p)
{
	if (dev.np || cur[0] >= count(T_DATA)) return NG;
	*p = dev.bp[sel[cur[0]]];
	return OK;
}

int Occ_GetWalkingData(sNpDay *p)
{
	if (!dev.np || cur[0] >= count(T_DATA)) return NG;
	*p = dev.day[sel[cur[0]]];
	return OK;
}

static int sum(int kind, sBpSumData *p)
{
	if (cur[kind] >= count(kind)) return NG;
	*p = dev.sum[kind - 1][cur[kind]];
	return OK;
}
int Occ_GetWeekBpData(sBpSumData *p) { return sum(T_WEEK, p); }
int Occ_GetMonthBpData(sBpSumData *p) { return sum(T_MONTH, p); }

int Occ_GetWalkingInfo(sNpInfo *p) { if (!(got & 1 << T_DATA)) return NG; *p = dev.walk; return OK; }
