/*
 * Stand-in for COM activation (ole32's CoCreateInstance), the fiscal printer driver's COM server
 * and the fiscal printer itself, none of which exist off Windows. Mono loads it as libole32.so
 * (LD_LIBRARY_PATH at this folder) when comEpsonFiscalDriverLib creates EpsonFiscalDriver.
 * Each object is one driver with its port and a simulated printer behind it: the driver's side
 * checks ports and frames and sets LastError; the printer's side is one state machine fed by both
 * protocols, answering ReturnCode and the answer's fields from the commands it received.
 * FISCAL_STUB_FIRMWARE ("name major.minor") sets the firmware version; FISCAL_STUB_CERTIFICATE
 * names the PEM file the certificate download sends.
 * Build: gcc -shared -fPIC -o stubs/libole32.so stubs/ole32.c
 */
#include <ctype.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

typedef struct { uint32_t d1; uint16_t d2, d3; uint8_t d4[8]; } GUID;
typedef int32_t HRESULT;
typedef uint16_t *BSTR;

#define S_OK 0
#define E_NOTIMPL ((HRESULT)0x80004001)
#define E_NOINTERFACE ((HRESULT)0x80004002)
#define REGDB_E_CLASSNOTREG ((HRESULT)0x80040154)
#define MAX_FIELDS 64
#define BLOCK 64
#define FIELD 160

/* LastError values: the indexes of EpsonFiscalTools.errorList. */
enum { ERR_NONE = 0, ERR_PORT_NUMBER = 2, ERR_PORT_OPEN = 3, ERR_PORT_CLOSED = 6, ERR_INDEX = 13, ERR_FRAME = 14 };
/* ReturnCode values, as in 003_example's FiscalErrors. */
enum { RC_STATE = 0x0101, RC_DOCUMENT = 0x0102, RC_DOWNLOAD_SEQUENCE = 0x010C, RC_COMMAND = 0x0202,
       RC_CERTIFICATE = 0x043D, RC_MORE_DATA = 0x0809, RC_NO_MORE_DATA = 0x080A };
enum { NONE, TICKET, CREDIT_NOTE, DNF };
enum { OPEN = 1, ITEM = 2, ADJUST = 4, PAYMENT = 5, CLOSE = 6 };

typedef struct {
    void **vtbl;
    uint32_t refs, last_error, return_code, baud_rate, com_port, protocol, port_open;
    char *pending[MAX_FIELDS], answer[MAX_FIELDS][FIELD];
    int npending, nanswer;
    char *log_path;
    /* the printer */
    int document, items, z_number, numbers[4];
    char *certificate;
    size_t cert_len, cert_pos;
} Driver;

static const GUID CLSID_DRIVER = {0xA8BFC8D6, 0x35E5, 0x4639, {0xA8, 0xBE, 0x62, 0xC9, 0xEF, 0xAA, 0x05, 0x5C}};
static const GUID IID_DRIVER = {0x20C263C6, 0x30BA, 0x4E2F, {0x8C, 0xC7, 0x8F, 0x77, 0x0F, 0x11, 0x64, 0xE6}};
static const GUID IID_UNKNOWN = {0, 0, 0, {0xC0, 0, 0, 0, 0, 0, 0, 0x46}};
static const GUID IID_DISPATCH = {0x00020400, 0, 0, {0xC0, 0, 0, 0, 0, 0, 0, 0x46}};

/* Strings: BSTR (UTF-16) in and out, UTF-8 inside. */
static char *from_bstr(BSTR s, size_t max) {
    size_t n = s ? ((uint32_t *)s)[-1] / 2 : 0, i, o = 0;
    if (n > max) n = max;
    char *out = malloc(n * 3 + 1);
    for (i = 0; i < n; i++) {
        uint16_t c = s[i];
        if (c < 0x80) out[o++] = (char)c;
        else if (c < 0x800) { out[o++] = 0xC0 | c >> 6; out[o++] = 0x80 | (c & 0x3F); }
        else { out[o++] = 0xE0 | c >> 12; out[o++] = 0x80 | (c >> 6 & 0x3F); out[o++] = 0x80 | (c & 0x3F); }
    }
    out[o] = 0;
    return out;
}

static BSTR to_bstr(const char *s) {
    size_t len = strlen(s), n = 0, i = 0;
    uint32_t *block = malloc(4 + len * 2 + 2);
    uint16_t *out = (uint16_t *)(block + 1);
    while (i < len) {
        unsigned char c = s[i];
        if (c < 0x80) { out[n++] = c; i += 1; }
        else if (c < 0xE0) { out[n++] = (c & 0x1F) << 6 | (s[i + 1] & 0x3F); i += 2; }
        else { out[n++] = (c & 0x0F) << 12 | (s[i + 1] & 0x3F) << 6 | (s[i + 2] & 0x3F); i += 3; }
    }
    out[n] = 0;
    block[0] = (uint32_t)(n * 2);
    return out;
}

static void clear(char **fields, int *count) {
    while (*count > 0) free(fields[--*count]);
}

static void answer(Driver *d, const char *text) {
    if (d->nanswer < MAX_FIELDS) snprintf(d->answer[d->nanswer++], FIELD, "%s", text);
}

static void answer_number(Driver *d, int n) {
    char text[16];
    snprintf(text, sizeof text, "%d", n);
    answer(d, text);
}

static uint32_t printer_status(Driver *d) { return d->port_open ? 0x0000 : 0x0008; }
static uint32_t fiscal_status(Driver *d) { return 0x0600 | (d->document != NONE ? 0x2000 : 0); }

/* The firmware version: name, whole version, major and minor, from "name major.minor". */
static void firmware(Driver *d) {
    const char *env = getenv("FISCAL_STUB_FIRMWARE");
    char whole[FIELD], name[FIELD], *version, *minor;
    snprintf(whole, FIELD, "%s", env && *env ? env : "Standin 1.05");
    strcpy(name, whole);
    version = strrchr(name, ' ');
    if (version) *version++ = 0; else version = name + strlen(name);
    minor = strchr(version, '.');
    if (minor) *minor++ = 0; else minor = version + strlen(version);
    if (d->protocol == 0) {
        for (int i = 0; i < 5; i++) answer(d, "");
        answer(d, whole);
    } else {
        answer(d, name); answer(d, whole); answer(d, version); answer(d, minor);
    }
}

/* One step of a document: open, item or line, discount or barcode, payment, close. */
static uint32_t document_step(Driver *d, int kind, int step) {
    if (step == OPEN) {
        if (d->document != NONE) return RC_STATE;
        d->document = kind;
        d->items = 0;
        return 0;
    }
    if (step != ITEM && step != ADJUST && step != CLOSE && (step != PAYMENT || kind == DNF)) return RC_COMMAND;
    if (d->document != kind) return RC_DOCUMENT;
    if (step == ITEM) { d->items++; return 0; }
    if (kind != DNF && d->items == 0) return RC_DOCUMENT;
    if (step == CLOSE) {
        d->document = NONE;
        answer_number(d, ++d->numbers[kind]);
    }
    return 0;
}

static uint32_t start_download(Driver *d) {
    const char *path = getenv("FISCAL_STUB_CERTIFICATE");
    FILE *f;
    if (d->document != NONE) return RC_STATE;
    free(d->certificate);
    d->certificate = NULL;
    if (!path || !(f = fopen(path, "rb"))) return RC_CERTIFICATE;
    fseek(f, 0, SEEK_END);
    d->cert_len = (size_t)ftell(f);
    fseek(f, 0, SEEK_SET);
    d->certificate = malloc(d->cert_len + 1);
    d->cert_len = fread(d->certificate, 1, d->cert_len, f);
    d->certificate[d->cert_len] = 0;
    d->cert_pos = 0;
    fclose(f);
    return 0;
}

static uint32_t next_download(Driver *d) {
    char block[BLOCK + 1];
    size_t n = d->cert_len - d->cert_pos;
    if (!d->certificate) return RC_DOWNLOAD_SEQUENCE;
    if (n > BLOCK) n = BLOCK;
    memcpy(block, d->certificate + d->cert_pos, n);
    block[n] = 0;
    d->cert_pos += n;
    answer(d, block);
    return d->cert_pos < d->cert_len ? RC_MORE_DATA : RC_NO_MORE_DATA;
}

static uint32_t end_download(Driver *d) {
    if (!d->certificate) return RC_DOWNLOAD_SEQUENCE;
    free(d->certificate);
    d->certificate = NULL;
    return 0;
}

static uint32_t report(Driver *d, int z) {
    if (d->document != NONE) return RC_STATE;
    if (z) answer_number(d, ++d->z_number);
    return 0;
}

/* Extended protocol: the command's high byte names the document, its low byte the step. */
static uint32_t extended(Driver *d, unsigned command) {
    switch (command >> 8) {
    case 0x0A: return document_step(d, TICKET, command & 0xFF);
    case 0x0D: return document_step(d, CREDIT_NOTE, command & 0xFF);
    case 0x0E: return document_step(d, DNF, command & 0xFF);
    }
    switch (command) {
    case 0x0801: return report(d, 1);
    case 0x0802: return report(d, 0);
    case 0x020A: firmware(d); return 0;
    case 0x0901: return start_download(d);
    case 0x0902: return next_download(d);
    case 0x0903: return end_download(d);
    }
    return RC_COMMAND;
}

/* Compatible protocol: the first field's character names the command. */
static uint32_t compatible(Driver *d, char c, const char *second) {
    static const char ticket[] = "@BDE", credit_note[] = "`bde", dnf[] = "HIJ";
    static const int steps[] = {OPEN, ITEM, PAYMENT, CLOSE}, dnf_steps[] = {OPEN, ITEM, CLOSE};
    const char *p;
    if (c && (p = strchr(ticket, c))) return document_step(d, TICKET, steps[p - ticket]);
    if (c && (p = strchr(credit_note, c))) return document_step(d, CREDIT_NOTE, steps[p - credit_note]);
    if (c && (p = strchr(dnf, c))) return document_step(d, DNF, dnf_steps[p - dnf]);
    if (c == '9' && (!strcmp(second, "X") || !strcmp(second, "Z"))) return report(d, second[0] == 'Z');
    if (c == '*' && !strcmp(second, "N")) { firmware(d); return 0; }
    return RC_COMMAND;
}

static int hex4(const char *s) {
    for (int i = 0; i < 4; i++) if (!isxdigit((unsigned char)s[i])) return 0;
    return s[4] == 0;
}

static void write_log(Driver *d, char **fields, int count) {
    FILE *f;
    if (!d->log_path || !(f = fopen(d->log_path, "a"))) return;
    for (int i = 0; i < count; i++) fprintf(f, "%s%s", i ? "|" : "", fields[i]);
    fprintf(f, " -> %04X\n", d->return_code);
    fclose(f);
}

static void send(Driver *d, char **fields, int count) {
    d->last_error = ERR_NONE;
    if (!d->port_open) { d->last_error = ERR_PORT_CLOSED; return; }
    if (count == 0 || (d->protocol == 0 ? strlen(fields[0]) != 1
                                         : count < 2 || !hex4(fields[0]) || !hex4(fields[1]))) {
        d->last_error = ERR_FRAME;
        return;
    }
    d->nanswer = 0;
    if (d->protocol == 0) {
        /* The answer starts with the printer's and the fiscal status words after the command. */
        answer(d, ""); answer(d, "");
        d->return_code = compatible(d, fields[0][0], count > 1 ? fields[1] : "");
        snprintf(d->answer[0], FIELD, "%04X", printer_status(d));
        snprintf(d->answer[1], FIELD, "%04X", fiscal_status(d));
    } else {
        d->return_code = extended(d, (unsigned)strtoul(fields[0], NULL, 16));
    }
    write_log(d, fields, count);
}

/* Ports: usb:..., serial:<device>, lan:, http: or https: with a dotted IPv4 address or host name. */
static int valid_address(const char *a) {
    int dots = 0, label = 0, digits_only = 1;
    if (!*a) return 0;
    for (const char *p = a; *p; p++) {
        if (*p == '.') { if (!label) return 0; dots++; label = 0; continue; }
        if (!isalnum((unsigned char)*p) && *p != '-') return 0;
        if (!isdigit((unsigned char)*p)) digits_only = 0;
        label++;
    }
    if (!label) return 0;
    if (digits_only) {
        unsigned a0, a1, a2, a3;
        char end;
        return dots == 3 && sscanf(a, "%u.%u.%u.%u%c", &a0, &a1, &a2, &a3, &end) == 4
               && a0 < 256 && a1 < 256 && a2 < 256 && a3 < 256;
    }
    return 1;
}

static void open_port(Driver *d, const char *name) {
    static const char *networks[] = {"lan:", "http:", "https:"};
    int valid = !strncmp(name, "usb:", 4) || (!strncmp(name, "serial:", 7) && name[7]);
    for (int i = 0; i < 3; i++)
        if (!strncmp(name, networks[i], strlen(networks[i]))) valid = valid_address(name + strlen(networks[i]));
    if (d->port_open) d->last_error = ERR_PORT_OPEN;
    else if (!valid) d->last_error = ERR_PORT_NUMBER;
    else { d->port_open = 1; d->last_error = ERR_NONE; }
}

/* The vtable's slots, in IEpsonFiscalDriver's order. */
static HRESULT QueryInterface(Driver *d, const GUID *iid, void **out) {
    if (memcmp(iid, &IID_UNKNOWN, sizeof(GUID)) && memcmp(iid, &IID_DISPATCH, sizeof(GUID))
        && memcmp(iid, &IID_DRIVER, sizeof(GUID))) {
        *out = NULL;
        return E_NOINTERFACE;
    }
    d->refs++;
    *out = d;
    return S_OK;
}

static uint32_t AddRef(Driver *d) { return ++d->refs; }

static uint32_t Release(Driver *d) {
    if (--d->refs) return d->refs;
    clear(d->pending, &d->npending);
    free(d->log_path);
    free(d->certificate);
    free(d);
    return 0;
}

static HRESULT NotImplemented(void) { return E_NOTIMPL; }

static HRESULT OpenPort(Driver *d) {
    char name[32];
    if (d->com_port == 0) strcpy(name, "usb:USB");
    else snprintf(name, sizeof name, "serial:COM%u", d->com_port);
    open_port(d, name);
    return S_OK;
}

static HRESULT ClosePort(Driver *d) {
    d->last_error = d->port_open ? ERR_NONE : ERR_PORT_CLOSED;
    d->port_open = 0;
    return S_OK;
}

/* Purge keeps LastError, so an error stays readable after the purge that follows a call. */
static HRESULT Purge(Driver *d) {
    clear(d->pending, &d->npending);
    d->nanswer = 0;
    d->return_code = 0;
    return S_OK;
}

static HRESULT AddDataField(Driver *d, BSTR buffer, uint32_t length) {
    if (d->npending < MAX_FIELDS) d->pending[d->npending++] = from_bstr(buffer, length);
    d->last_error = ERR_NONE;
    return S_OK;
}

static HRESULT SendCommand(Driver *d) {
    send(d, d->pending, d->npending);
    clear(d->pending, &d->npending);
    return S_OK;
}

static HRESULT SetLog(Driver *d, BSTR path, uint32_t action, uint32_t *result) {
    char *p = from_bstr(path, SIZE_MAX);
    struct stat st;
    free(d->log_path);
    d->log_path = NULL;
    if (action) {
        if (!stat(p, &st) && S_ISDIR(st.st_mode)) {
            d->log_path = malloc(strlen(p) + 20);
            sprintf(d->log_path, "%s/fiscal_driver.log", p);
            free(p);
        } else {
            d->log_path = p;
        }
    } else {
        free(p);
    }
    d->last_error = ERR_NONE;
    *result = 0;
    return S_OK;
}

static HRESULT GetExtraField(Driver *d, uint32_t number, BSTR *result) {
    int found = number >= 1 && number <= (uint32_t)d->nanswer;
    d->last_error = found ? ERR_NONE : ERR_INDEX;
    *result = to_bstr(found ? d->answer[number - 1] : "");
    return S_OK;
}

static HRESULT SendCommandComplete(Driver *d, BSTR command) {
    char *text = from_bstr(command, SIZE_MAX), *fields[MAX_FIELDS], *p = text;
    int count = 0;
    if (*text) {
        fields[count++] = p;
        while ((p = strchr(p, '|')) && count < MAX_FIELDS) { *p++ = 0; fields[count++] = p; }
    }
    send(d, fields, count);
    free(text);
    return S_OK;
}

static HRESULT OpenPortByName(Driver *d, BSTR name) {
    char *text = from_bstr(name, SIZE_MAX);
    open_port(d, text);
    free(text);
    return S_OK;
}

static HRESULT GetLastError(Driver *d, uint32_t *v) { *v = d->last_error; return S_OK; }
static HRESULT GetReturnCode(Driver *d, uint32_t *v) { *v = d->return_code; return S_OK; }
static HRESULT GetState(Driver *d, uint32_t *v) { *v = d->port_open ? 1 : 0; return S_OK; }
static HRESULT GetPrinterStatus(Driver *d, uint32_t *v) { *v = printer_status(d); return S_OK; }
static HRESULT GetFiscalStatus(Driver *d, uint32_t *v) { *v = fiscal_status(d); return S_OK; }
static HRESULT GetBaudRate(Driver *d, uint32_t *v) { *v = d->baud_rate; return S_OK; }
static HRESULT SetBaudRate(Driver *d, uint32_t v) { d->baud_rate = v; return S_OK; }
static HRESULT GetComPort(Driver *d, uint32_t *v) { *v = d->com_port; return S_OK; }
static HRESULT SetComPort(Driver *d, uint32_t v) { d->com_port = v; return S_OK; }
static HRESULT GetProtocolType(Driver *d, uint32_t *v) { *v = d->protocol; return S_OK; }
static HRESULT SetProtocolType(Driver *d, uint32_t v) { d->protocol = v; return S_OK; }
static HRESULT GetAPIVersion(Driver *d, BSTR *v) { (void)d; *v = to_bstr("1.0.0-stub"); return S_OK; }

static void *vtable[] = {
    QueryInterface, AddRef, Release,
    NotImplemented, NotImplemented, NotImplemented, NotImplemented, /* IDispatch */
    OpenPort, ClosePort, Purge, AddDataField, SendCommand, SetLog, GetExtraField, SendCommandComplete,
    OpenPortByName, NotImplemented /* ReOpenPortByName */, NotImplemented /* addField */,
    NotImplemented /* SetMultiPrinter */,
    GetLastError, GetReturnCode, GetState, GetPrinterStatus, GetFiscalStatus,
    GetBaudRate, SetBaudRate, GetComPort, SetComPort, GetProtocolType, SetProtocolType, GetAPIVersion,
};

HRESULT CoCreateInstance(const GUID *clsid, void *outer, uint32_t context, const GUID *iid, void **out) {
    (void)outer; (void)context;
    if (memcmp(clsid, &CLSID_DRIVER, sizeof(GUID))) { *out = NULL; return REGDB_E_CLASSNOTREG; }
    Driver *d = calloc(1, sizeof(Driver));
    d->vtbl = vtable;
    d->baud_rate = 9600;
    d->protocol = 1;
    HRESULT hr = QueryInterface(d, iid, out);
    if (hr != S_OK) free(d);
    return hr;
}
