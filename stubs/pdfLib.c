/* Stand-in for pdfLib.dll, the library that writes the readings list as a PDF (CommonInc.vb,
 * Module pdfLib; called by modBpDB.BpMakeFile). Built as libpdfLib.so next to the exe, where Mono
 * finds it for "pdfLib.dll". It keeps what the PDF_* calls set (title, author, user data, the two
 * rows of column titles, one row of data per PDF_AddData) and PDF_CreateFile writes a plain PDF of
 * it with the standard Helvetica font, A4 or Letter as PDF_SetFormSize says, as many pages as the
 * rows need. PDF_CreateFile answers 0 when the file is written. Texts arrive as UTF-8 (Mono's
 * ANSI) and are written in WinAnsi; '\' in the file name becomes '/' as MONO_IOMAP does. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAXCOL 16

static int mode, letter, ncol, nrows;
static char *title, *author, *doctitle, *user[3], *head[2][MAXCOL], *row[MAXCOL];
static char **rows;   /* nrows * MAXCOL texts */

static void set(char **dst, const char *s) { free(*dst); *dst = strdup(s ? s : ""); }
static const char *str(const char *s) { return s ? s : ""; }

static void clear(void)
{
	char **all[] = {&title, &author, &doctitle, &user[0], &user[1], &user[2]};
	for (int i = 0; i < 6; i++) { free(*all[i]); *all[i] = NULL; }
	for (int i = 0; i < MAXCOL; i++) { free(head[0][i]); free(head[1][i]); free(row[i]); }
	for (int i = 0; i < nrows * MAXCOL; i++) free(rows[i]);
	free(rows); rows = NULL;
	memset(head, 0, sizeof head); memset(row, 0, sizeof row);
	ncol = nrows = letter = 0;
}

static int column(int no) { if (no < 0 || no >= MAXCOL) return 0; if (no >= ncol) ncol = no + 1; return 1; }

int PDF_Init(int m) { clear(); mode = m; return 0; }
int PDF_End(void) { clear(); return 0; }
int PDF_SetFormSize(int size) { letter = size == 1; return 0; }
int PDF_SetTitle(const char *s) { set(&title, s); return 0; }
int PDF_SetAuthor(const char *a, const char *t) { set(&author, a); set(&doctitle, t); return 0; }
int PDF_SetUserData(const char *name, const char *memo1, const char *memo2)
{
	set(&user[0], name); set(&user[1], memo1); set(&user[2], memo2);
	return 0;
}
int PDF_SetListTitle(int no, const char *s) { if (!column(no)) return 1; set(&head[0][no], s); return 0; }
int PDF_SetListTitle2(int no, const char *s) { if (!column(no)) return 1; set(&head[1][no], s); return 0; }
int PDF_SetData(int no, const char *s) { if (!column(no)) return 1; set(&row[no], s); return 0; }

int PDF_AddData(void)
{
	char **r = realloc(rows, (nrows + 1) * MAXCOL * sizeof *rows);
	if (!r) return 1;
	rows = r;
	memcpy(rows + nrows++ * MAXCOL, row, sizeof row);
	memset(row, 0, sizeof row);
	return 0;
}

static void text(FILE *f, const char *s)   /* a PDF string: UTF-8 in, WinAnsi out */
{
	fputc('(', f);
	for (const unsigned char *p = (const unsigned char *)str(s); *p; p++) {
		unsigned c = *p;
		if (c >= 0xC0 && c < 0xE0 && (p[1] & 0xC0) == 0x80) c = (c & 0x1F) << 6 | (*++p & 0x3F);
		else if (c >= 0x80) { while ((p[1] & 0xC0) == 0x80) p++; c = '?'; }
		if (c > 255) c = '?';
		if (c == '(' || c == ')' || c == '\\') fprintf(f, "\\%c", c);
		else if (c < 32 || c > 126) fprintf(f, "\\%03o", c);
		else fputc(c, f);
	}
	fputc(')', f);
}

static void show(FILE *f, int font, int size, double x, double y, const char *s)
{
	if (!s || !*s) return;
	fprintf(f, "BT /F%d %d Tf %.1f %.1f Td ", font, size, x, y);
	text(f, s);
	fputs(" Tj ET\n", f);
}

int PDF_CreateFile(const char *fname)
{
	const int w = letter ? 612 : 595, h = letter ? 792 : 842, left = 50, line = 14;
	int top = h - 50 - 24 - 3 * line - 10 - 2 * 12 - 16;   /* first row under title, user, titles */
	int per = (top - 60) / line + 1, pages = nrows ? (nrows + per - 1) / per : 1, cols = ncol ? ncol : 1;
	double colw = (double)(w - 2 * left) / cols;
	long *off = calloc(6 + 2 * pages, sizeof *off);
	char *path = strdup(str(fname)), *p;
	FILE *f;
	for (p = path; *p; p++) if (*p == '\\') *p = '/';
	f = fopen(path, "wb");
	free(path);
	if (!f || !off) { if (f) fclose(f); free(off); return 1; }

	fputs("%PDF-1.4\n", f);
	off[1] = ftell(f);
	fputs("1 0 obj << /Type /Catalog /Pages 2 0 R >> endobj\n", f);
	off[2] = ftell(f);
	fprintf(f, "2 0 obj << /Type /Pages /MediaBox [0 0 %d %d] /Count %d /Kids [", w, h, pages);
	for (int i = 0; i < pages; i++) fprintf(f, " %d 0 R", 6 + 2 * i);
	fputs(" ] >> endobj\n", f);
	off[3] = ftell(f);
	fputs("3 0 obj << /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >> endobj\n", f);
	off[4] = ftell(f);
	fputs("4 0 obj << /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >> endobj\n", f);
	off[5] = ftell(f);
	fputs("5 0 obj << /Title ", f); text(f, *str(doctitle) ? doctitle : title);
	fputs(" /Subject ", f); text(f, title);
	fputs(" /Author ", f); text(f, author);
	fputs(" /Producer (pdfLib stand-in) >> endobj\n", f);

	for (int pg = 0; pg < pages; pg++) {
		char *body = NULL, num[32];
		size_t len = 0;
		FILE *c = open_memstream(&body, &len);
		int y = h - 50;
		show(c, 2, 16, left, y, title);
		y -= 24;
		for (int i = 0; i < 3; i++, y -= line) show(c, 1, i ? 10 : 12, left, y, user[i]);
		y -= 10;
		for (int r = 0; r < 2; r++, y -= 12)
			for (int i = 0; i < ncol; i++) show(c, 2, 9, left + i * colw, y, head[r][i]);
		fprintf(c, "0.5 w %d %d m %d %d l S\n", left, y + 8, w - left, y + 8);
		y -= 16;
		for (int r = pg * per; r < nrows && r < (pg + 1) * per; r++, y -= line)
			for (int i = 0; i < ncol; i++) {
				const char *v = rows[r * MAXCOL + i];
				if (mode == 0 && i == 5) v = v && *v && strcmp(v, "0") ? "*" : "";   /* BP: irregular pulse mark */
				show(c, 1, 10, left + i * colw, y, v);
			}
		snprintf(num, sizeof num, "%d / %d", pg + 1, pages);
		show(c, 1, 9, w / 2 - 10, 30, num);
		fclose(c);
		off[6 + 2 * pg] = ftell(f);
		fprintf(f, "%d 0 obj << /Type /Page /Parent 2 0 R /Contents %d 0 R "
			"/Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> >> endobj\n", 6 + 2 * pg, 7 + 2 * pg);
		off[7 + 2 * pg] = ftell(f);
		fprintf(f, "%d 0 obj << /Length %zu >> stream\n", 7 + 2 * pg, len);
		fwrite(body, 1, len, f);
		fputs("\nendstream endobj\n", f);
		free(body);
	}
	long xref = ftell(f);
	fprintf(f, "xref\n0 %d\n0000000000 65535 f \n", 6 + 2 * pages);
	for (int i = 1; i < 6 + 2 * pages; i++) fprintf(f, "%010ld 00000 n \n", off[i]);
	fprintf(f, "trailer << /Size %d /Root 1 0 R /Info 5 0 R >>\nstartxref\n%ld\n%%%%EOF\n", 6 + 2 * pages, xref);
	free(off);
	return fclose(f) ? 1 : 0;
}
