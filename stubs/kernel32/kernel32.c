/* Stand-in for Windows kernel32.dll's WritePrivateProfileStringA, the only kernel32 entry point
 * the add-in calls. Mono reaches it through the dllmap in lorraLor.dll.config.
 *
 * Build:  gcc -shared -fPIC -O2 -o libkernel32.so kernel32.c
 *
 * Windows semantics: section and key names match case-insensitively; the key's value is
 * replaced, or the key is added at the end of its section, or the section is added at the end
 * of the file. A NULL key deletes the section, a NULL value deletes the key, and all three
 * NULL (a flush) just succeeds. Other lines are kept as they were, and so are the file's line
 * endings (CRLF or LF; LF for a new file). Backslashes in the file name become slashes, as
 * MONO_IOMAP does. Returns nonzero on success, 0 on failure. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct {
    char **v;
    size_t n, cap;
} Lines;

static int push_at(Lines *l, size_t at, char *s)
{
    if (!s) return 0;
    if (l->n == l->cap) {
        size_t cap = l->cap ? l->cap * 2 : 16;
        char **v = realloc(l->v, cap * sizeof *v);
        if (!v) { free(s); return 0; }
        l->v = v;
        l->cap = cap;
    }
    memmove(l->v + at + 1, l->v + at, (l->n - at) * sizeof *l->v);
    l->v[at] = s;
    l->n++;
    return 1;
}

static void remove_range(Lines *l, size_t from, size_t to)
{
    for (size_t i = from; i < to; i++) free(l->v[i]);
    memmove(l->v + from, l->v + to, (l->n - to) * sizeof *l->v);
    l->n -= to - from;
}

static char *dup_n(const char *s, size_t n)
{
    char *d = malloc(n + 1);
    if (d) { memcpy(d, s, n); d[n] = 0; }
    return d;
}

static char *join3(const char *a, const char *b, const char *c)
{
    size_t la = strlen(a), lb = strlen(b), lc = strlen(c);
    char *d = malloc(la + lb + lc + 1);
    if (d) { memcpy(d, a, la); memcpy(d + la, b, lb); memcpy(d + la + lb, c, lc + 1); }
    return d;
}

static int is_space(char c) { return c == ' ' || c == '\t'; }

/* Compares s[0..n) with the name, both trimmed of blanks, ignoring case. */
static int name_eq(const char *s, size_t n, const char *name)
{
    size_t m = strlen(name);
    while (n && is_space(*s)) { s++; n--; }
    while (n && is_space(s[n - 1])) n--;
    while (m && is_space(*name)) { name++; m--; }
    while (m && is_space(name[m - 1])) m--;
    return n == m && strncasecmp(s, name, n) == 0;
}

/* A section header "[name]": returns 1 and the name's span. */
static int header(const char *line, const char **name, size_t *len)
{
    while (is_space(*line)) line++;
    if (*line != '[') return 0;
    const char *end = strchr(line + 1, ']');
    if (!end) return 0;
    *name = line + 1;
    *len = (size_t)(end - line - 1);
    return 1;
}

static int key_is(const char *line, const char *key)
{
    const char *p = line;
    while (is_space(*p)) p++;
    if (*p == ';' || *p == '[') return 0;
    const char *eq = strchr(p, '=');
    return name_eq(p, eq ? (size_t)(eq - p) : strlen(p), key);
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *filename)
{
    if (!section && !key && !value) return 1; /* flush: nothing is cached */
    if (!section || !filename || !*filename) return 0;

    char *path = strdup(filename);
    if (!path) return 0;
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';

    Lines l = {0};
    const char *eol = "\n";
    int bom = 0, final_eol = 1, ok = 0, changed = 0;
    char *buf = NULL;
    size_t size = 0;

    FILE *f = fopen(path, "rb");
    if (f) {
        char chunk[8192];
        size_t got;
        while ((got = fread(chunk, 1, sizeof chunk, f)) > 0) {
            char *nb = realloc(buf, size + got);
            if (!nb) { fclose(f); goto done; }
            buf = nb;
            memcpy(buf + size, chunk, got);
            size += got;
        }
        int err = ferror(f);
        fclose(f);
        if (err) goto done;
    }

    size_t pos = 0;
    if (size >= 3 && memcmp(buf, "\xEF\xBB\xBF", 3) == 0) { bom = 1; pos = 3; }
    const char *nl = size ? memchr(buf + pos, '\n', size - pos) : NULL;
    if (nl && nl > buf + pos && nl[-1] == '\r') eol = "\r\n";
    int crlf = eol[0] == '\r';
    while (pos < size) {
        char *e = memchr(buf + pos, '\n', size - pos);
        size_t len = e ? (size_t)(e - (buf + pos)) : size - pos;
        size_t keep = (crlf && len && buf[pos + len - 1] == '\r') ? len - 1 : len;
        if (!push_at(&l, l.n, dup_n(buf + pos, keep))) goto done;
        pos += len + (e ? 1 : 0);
        final_eol = e != NULL;
    }

    /* Find the section: its header line and the end of its lines. */
    size_t sec = l.n, sec_end = l.n;
    for (size_t i = 0; i < l.n; i++) {
        const char *nm; size_t nlen;
        if (!header(l.v[i], &nm, &nlen)) continue;
        if (sec == l.n) {
            if (name_eq(nm, nlen, section)) sec = i;
        } else {
            sec_end = i;
            break;
        }
    }

    if (!key) {                                   /* delete the section */
        if (sec < l.n) { remove_range(&l, sec, sec_end); changed = 1; }
    } else if (sec == l.n) {                      /* add the section at the end */
        if (value) {
            if (l.n && l.v[l.n - 1][0] && !push_at(&l, l.n, strdup(""))) goto done;
            if (!push_at(&l, l.n, join3("[", section, "]"))) goto done;
            if (!push_at(&l, l.n, join3(key, "=", value))) goto done;
            final_eol = 1;
            changed = 1;
        }
    } else {
        size_t k = sec_end;
        for (size_t i = sec + 1; i < sec_end; i++)
            if (key_is(l.v[i], key)) { k = i; break; }
        if (k < sec_end) {
            if (value) {                          /* replace the value */
                char *s = join3(key, "=", value);
                if (!s) goto done;
                free(l.v[k]);
                l.v[k] = s;
            } else {                              /* delete the key */
                remove_range(&l, k, k + 1);
            }
            changed = 1;
        } else if (value) {                       /* add the key after the section's last entry */
            size_t at = sec_end;
            while (at > sec + 1) {
                const char *p = l.v[at - 1];
                while (is_space(*p)) p++;
                if (*p) break;
                at--;
            }
            if (!push_at(&l, at, join3(key, "=", value))) goto done;
            if (at == l.n - 1) final_eol = 1;
            changed = 1;
        }
    }

    if (!changed) { ok = 1; goto done; }

    f = fopen(path, "wb");
    if (!f) goto done;
    int werr = bom && fputs("\xEF\xBB\xBF", f) < 0;
    for (size_t i = 0; i < l.n && !werr; i++) {
        werr = fputs(l.v[i], f) < 0;
        if (!werr && (i + 1 < l.n || final_eol)) werr = fputs(eol, f) < 0;
    }
    if (fclose(f) != 0) werr = 1;
    ok = !werr;

done:
    for (size_t i = 0; i < l.n; i++) free(l.v[i]);
    free(l.v);
    free(buf);
    free(path);
    return ok;
}
