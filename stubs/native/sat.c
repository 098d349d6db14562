/* Stand-in for the SAT CF-e device library (the DLL a SAT model's settings name; 060 SatGenerico
   loads its 15 functions at run time). A device that answers as the ER SAT describes: each
   function returns "session|code|..." in a buffer it owns. It keeps its state in sat-cfe/ under
   the working folder (run/): activation code, CNPJ and UF, the reply of every session (a number
   used twice is refused, ConsultarNumeroSessao gives a session's reply back), the CF-e it has
   authorised, the last sale (the only one CancelarUltimaVenda accepts), blocking, the network
   settings and an operation log. EnviarDadosVenda builds the authorised CF-e from the sale XML it
   is given: number, key with check digit, date, values of items, taxes, totals and change, and
   its own placeholder for the signatures it would make. */
#include <ctype.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>

#define PASTA "sat-cfe/"
#define SERIE "900000001" /* this device's serial number */

static char *resposta;

static char *ler(const char *nome)
{
    char caminho[256];
    snprintf(caminho, sizeof caminho, PASTA "%s", nome);
    FILE *f = fopen(caminho, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    rewind(f);
    char *s = malloc(n + 1);
    s[fread(s, 1, n, f)] = 0;
    fclose(f);
    return s;
}

static void gravar(const char *nome, const char *texto, const char *modo)
{
    char caminho[256];
    mkdir(PASTA, 0755);
    snprintf(caminho, sizeof caminho, PASTA "%s", nome);
    FILE *f = fopen(caminho, modo);
    if (f) { fputs(texto, f); fclose(f); }
}

static char *formatar(const char *fmt, va_list a)
{
    va_list b;
    va_copy(b, a);
    int n = vsnprintf(NULL, 0, fmt, a);
    char *s = malloc(n + 1);
    vsnprintf(s, n + 1, fmt, b);
    va_end(b);
    return s;
}

static char *texto(const char *fmt, ...)
{
    va_list a;
    va_start(a, fmt);
    char *s = formatar(fmt, a);
    va_end(a);
    return s;
}

static const char *agora(const char *fmt)
{
    static char buf[32];
    time_t t = time(NULL);
    strftime(buf, sizeof buf, fmt, localtime(&t));
    return buf;
}

/* The reply of a session: kept as that session's reply and logged. */
static const char *fim(int sessao, const char *fmt, ...)
{
    va_list a;
    va_start(a, fmt);
    char *s = formatar(fmt, a);
    va_end(a);
    char nome[32], linha[160];
    snprintf(nome, sizeof nome, "sessao.%d", sessao);
    gravar(nome, s, "w");
    snprintf(linha, sizeof linha, "%s %.100s\n", agora("%d/%m/%Y %H:%M:%S"), s);
    char *corte = strchr(linha + 20, '|');
    if (corte && (corte = strchr(corte + 1, '|')) && (corte = strchr(corte + 1, '|'))) strcpy(corte, "\n");
    gravar("log", linha, "a");
    free(resposta);
    return resposta = s;
}

/* A session number already used is refused, keeping that session's reply. */
static int repetida(int sessao)
{
    char nome[32];
    snprintf(nome, sizeof nome, "sessao.%d", sessao);
    char *s = ler(nome);
    free(s);
    if (!s) return 0;
    free(resposta);
    resposta = texto("%d|19999|Número de sessão já utilizado. Refaça a operação.|0000|", sessao);
    return 1;
}

#define INICIO(sessao) if (repetida(sessao)) return resposta

static int ativado(const char *codigo)
{
    char *a = ler("ativacao");
    int ok = a && codigo && strncmp(a, codigo, strcspn(a, "|")) == 0 && strlen(codigo) == strcspn(a, "|");
    free(a);
    return ok;
}

#define CODIGO(sessao, codigo, prefixo) \
    if (!ativado(codigo)) return fim(sessao, "%d|" prefixo "001|Código de ativação inválido.|0000|", sessao)

/* Text of the first <tag>...</tag> in s (before limite when given), "" when absent. */
static char *valor(const char *s, const char *tag, char *out, size_t n)
{
    char abre[64], fecha[64];
    snprintf(abre, sizeof abre, "<%s>", tag);
    snprintf(fecha, sizeof fecha, "</%s>", tag);
    const char *i = strstr(s, abre), *f = i ? strstr(i, fecha) : NULL;
    out[0] = 0;
    if (i && f) snprintf(out, n, "%.*s", (int)(f - i - strlen(abre)), i + strlen(abre));
    return out;
}

static double num(const char *s, const char *tag)
{
    char b[64];
    const char *v = valor(s, tag, b, sizeof b);
    double r = 0, f = 0.1;
    int neg = *v == '-';
    for (v += neg; isdigit((unsigned char)*v); v++) r = r * 10 + (*v - '0');
    if (*v == '.' || *v == ',')
        for (v++; isdigit((unsigned char)*v); v++, f /= 10) r += (*v - '0') * f;
    return neg ? -r : r;
}

static char *dinheiro(double v, char *out)
{
    long long c = (long long)(v * 100 + (v < 0 ? -0.5 : 0.5));
    sprintf(out, "%s%lld.%02lld", c < 0 ? "-" : "", (c < 0 ? -c : c) / 100, (c < 0 ? -c : c) % 100);
    return out;
}

/* Copy of the element <tag ...>...</tag> (or <tag />) found in s, or NULL. */
static char *elemento(const char *s, const char *tag)
{
    char abre[64], fecha[64];
    snprintf(abre, sizeof abre, "<%s", tag);
    snprintf(fecha, sizeof fecha, "</%s>", tag);
    const char *i = s;
    while ((i = strstr(i, abre)) && !strchr(" >/", i[strlen(abre)])) i++;
    if (!i) return NULL;
    const char *g = strchr(i, '>');
    const char *f = g[-1] == '/' ? g + 1 : strstr(i, fecha);
    return f ? texto("%.*s", (int)((g[-1] == '/' ? f : f + strlen(fecha)) - i), i) : NULL;
}

/* s with texto put before (or after) the first marca, or with the value of <tag> replaced when
   marca is a tag name without '<'. s is freed. */
static char *editar(char *s, const char *marca, int depois, const char *novo)
{
    if (marca[0] != '<') {
        char *e = elemento(s, marca);
        if (!e) return s;
        char *p = strstr(s, e), *r = texto("%.*s<%s>%s</%s>%s", (int)(p - s), s, marca, novo, marca, p + strlen(e));
        free(e); free(s);
        return r;
    }
    char *p = strstr(s, marca);
    if (!p) return s;
    if (depois) p += strlen(marca);
    char *r = texto("%.*s%s%s", (int)(p - s), s, novo, p);
    free(s);
    return r;
}

static char *base64(const char *s, size_t n)
{
    static const char *b = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
    char *r = malloc(n / 3 * 4 + 5), *o = r;
    for (size_t i = 0; i < n; i += 3) {
        unsigned v = (unsigned char)s[i] << 16 | (i + 1 < n ? (unsigned char)s[i + 1] << 8 : 0) | (i + 2 < n ? (unsigned char)s[i + 2] : 0);
        *o++ = b[v >> 18 & 63]; *o++ = b[v >> 12 & 63];
        *o++ = i + 1 < n ? b[v >> 6 & 63] : '='; *o++ = i + 2 < n ? b[v & 63] : '=';
    }
    *o = 0;
    return r;
}

/* The device's own mark over a text, standing for the signature it would make. */
static char *assinar(const char *s)
{
    unsigned long long h = 1469598103934665603ULL;
    unsigned char b[32];
    for (; *s; s++) h = (h ^ (unsigned char)*s) * 1099511628211ULL;
    for (int i = 0; i < 32; i++) { h = (h ^ i) * 1099511628211ULL; b[i] = h >> 56; }
    return base64((char *)b, sizeof b);
}

typedef struct { char chave[64], numero[8], cnf[8], dv[2], uf[4], data[32], hora[32]; } Id;

/* Next CF-e number and its key: cUF AAMM CNPJ 59 serie nCFe cNF and the mod-11 check digit. */
static void identificar(Id *id, const char *cnpj)
{
    char *n = ler("numero"), *a = ler("ativacao"), num[16];
    int numero = (n ? atoi(n) : 0) % 999999 + 1;
    snprintf(num, sizeof num, "%d", numero);
    gravar("numero", num, "w");
    const char *uf = a && strchr(a, '|') && strchr(strchr(a, '|') + 1, '|') ? strchr(strchr(a, '|') + 1, '|') + 1 : "35";
    snprintf(id->uf, sizeof id->uf, "%02d", atoi(uf) % 100);
    snprintf(id->numero, sizeof id->numero, "%06d", numero);
    snprintf(id->cnf, sizeof id->cnf, "%06d", (int)((time(NULL) * 7919 + numero * 104729) % 1000000));
    snprintf(id->data, sizeof id->data, "%s", agora("%Y%m%d"));
    snprintf(id->hora, sizeof id->hora, "%s", agora("%H%M%S"));
    char base[48];
    snprintf(base, sizeof base, "%s%.4s%014lld59%s%s%s", id->uf, id->data + 2, atoll(cnpj), SERIE, id->numero, id->cnf);
    int soma = 0, peso = 2;
    for (int i = 42; i >= 0; i--, peso = peso == 9 ? 2 : peso + 1) soma += (base[i] - '0') * peso;
    int dv = 11 - soma % 11;
    snprintf(id->dv, sizeof id->dv, "%d", dv >= 10 ? 0 : dv);
    snprintf(id->chave, sizeof id->chave, "%s%s", base, id->dv);
    free(n); free(a);
}

static char *ide(const Id *id, const char *ambiente)
{
    return texto("<cUF>%s</cUF><cNF>%s</cNF><mod>59</mod><nserieSAT>%s</nserieSAT><nCFe>%s</nCFe><dEmi>%s</dEmi>"
                 "<hEmi>%s</hEmi><cDV>%s</cDV>%s", id->uf, id->cnf, SERIE, id->numero, id->data, id->hora, id->dv, ambiente);
}

static char *assinatura(const char *xml, const Id *id)
{
    char *d = assinar(xml), *v = assinar(d);
    char *s = texto("<Signature xmlns=\"http://www.w3.org/2000/09/xmldsig#\"><SignedInfo><Reference URI=\"#CFe%s\">"
                    "<DigestValue>%s</DigestValue></Reference></SignedInfo><SignatureValue>%s</SignatureValue></Signature>",
                    id->chave, d, v);
    free(d); free(v);
    return s;
}

/* Sets vProd and vItem of an item and the values of its taxes; adds them to the totals t:
   vICMS, vPIS, vCOFINS, vProd, vDesc, vOutro, vItem. */
static char *item(char *det, double *t)
{
    char b[32], v[64];
    double prod = (long long)(num(det, "qCom") * num(det, "vUnCom") * 100 + 0.5) / 100.0;
    double it = prod - num(det, "vDesc") + num(det, "vOutro");
    det = editar(editar(det, "vProd", 0, dinheiro(prod, b)), "vItem", 0, dinheiro(it, b));
    const char *grupos[] = { "ICMS00", "ICMSSN900", "PIS", "COFINS" }, *campos[] = { "vICMS", "vICMS", "vPIS", "vCOFINS" };
    for (int g = 0; g < 4; g++) {
        char *e = elemento(det, grupos[g]), fecha[32];
        if (!e) continue;
        double x = g < 2 ? it * num(e, "pICMS") / 100
                         : num(e, "vBC") * num(e, g == 2 ? "pPIS" : "pCOFINS") + num(e, "qBCProd") * num(e, "vAliqProd");
        snprintf(fecha, sizeof fecha, "</%s>", grupos[g]);
        snprintf(v, sizeof v, "<vICMS>%s</vICMS>", dinheiro(x, b));
        char *n = g < 2 ? editar(texto("%s", e), fecha, 0, v) : editar(texto("%s", e), campos[g], 0, b);
        char *p = strstr(det, e), *r = texto("%.*s%s%s", (int)(p - det), det, n, p + strlen(e));
        t[g < 2 ? 0 : g - 1] += x;
        free(det); free(e); free(n);
        det = r;
    }
    t[3] += prod; t[4] += num(det, "vDesc"); t[5] += num(det, "vOutro"); t[6] += it;
    return det;
}

typedef struct { Id id; char total[32], doc[20], qr[64], data[64]; } Venda;

/* The authorised CF-e built from the sale XML, or NULL when the sale is not valid (no item, no
   payment, or payments short of the total). */
static char *autorizar(const char *xml, Venda *v, const char *ambiente)
{
    const char *inf = strstr(xml, "<infCFe"), *fimInf = strstr(xml, "</infCFe>");
    if (!inf || !fimInf || !strstr(xml, "<emit") || !strstr(xml, "<pgto>") || !strstr(xml, "<total>")) return NULL;
    double t[7] = { 0 }, pago = 0;
    char *r = texto("%.*s", (int)(strstr(inf, "<det ") ? strstr(inf, "<det ") - inf : fimInf - inf), inf), *d;
    const char *p = inf + strlen(r);
    while ((d = strstr(p, "<det ")) && d < fimInf) {
        const char *fimDet = strstr(d, "</det>") + 6;
        char *det = item(texto("%.*s", (int)(fimDet - d), d), t), *n = texto("%s%.*s%s", r, (int)(d - p), p, det);
        free(r); free(det);
        r = n; p = fimDet;
    }
    char *n = texto("%s%.*s", r, (int)(fimInf - p), p), *emit = elemento(n, "emit"), *dest = elemento(n, "dest");
    free(r);
    double total = t[6] - num(n, "vDescSubtot") + num(n, "vAcresSubtot");
    for (const char *m = strstr(n, "<pgto>"); m && (m = strstr(m, "<vMP>")); m++) pago += num(m, "vMP");
    if (t[6] <= 0 || pago + 0.005 < total) { free(n); free(emit); free(dest); return NULL; }
    char cnpj[32], tot[512], a[7][32], idt[256], qr[128];
    identificar(&v->id, valor(emit, "CNPJ", cnpj, sizeof cnpj));
    dinheiro(total, v->total);
    if (!*valor(dest ? dest : "", "CPF", v->doc, sizeof v->doc)) valor(dest ? dest : "", "CNPJ", v->doc, sizeof v->doc);
    snprintf(v->data, sizeof v->data, "%s%s", v->id.data, v->id.hora);
    char *campos = texto("%s|%s|%s|%s", v->id.chave, v->data, v->total, v->doc), *sig = assinar(campos), *i = ide(&v->id, ambiente);
    snprintf(v->qr, sizeof v->qr, "%s", sig);
    snprintf(tot, sizeof tot, "<ICMSTot><vICMS>%s</vICMS><vProd>%s</vProd><vDesc>%s</vDesc><vPIS>%s</vPIS><vCOFINS>%s</vCOFINS>"
             "<vPISST>0.00</vPISST><vCOFINSST>0.00</vCOFINSST><vOutro>%s</vOutro></ICMSTot>", dinheiro(t[0], a[0]),
             dinheiro(t[3], a[1]), dinheiro(t[4], a[2]), dinheiro(t[1], a[3]), dinheiro(t[2], a[4]), dinheiro(t[5], a[5]));
    snprintf(idt, sizeof idt, "<vTroco>%s</vTroco>", dinheiro(pago - total, a[6]));
    snprintf(qr, sizeof qr, "<assinaturaQRCODE>%s</assinaturaQRCODE>", sig);
    n = editar(editar(editar(n, "vCFe", 0, v->total), "<total>", 1, tot), "</pgto>", 0, idt);
    n = editar(editar(n, "<ide>", 1, i), "</signAC>", 1, qr);
    char *cfe = texto("%.*s<infCFe Id=\"CFe%s\" versao=\"0.07\"%s</infCFe>", (int)(inf - xml), xml, v->id.chave, n + 7);
    char *assinado = assinatura(cfe, &v->id), *pronto = texto("%s%s%s", cfe, assinado, fimInf + 9);
    free(n); free(i); free(cfe); free(assinado); free(campos); free(sig); free(emit); free(dest);
    return pronto;
}

static void guardar(const char *chave, const char *xml)
{
    char nome[64];
    snprintf(nome, sizeof nome, "CFe%s.xml", chave);
    gravar(nome, xml, "w");
    snprintf(nome, sizeof nome, "%s|%s", chave, agora("%Y%m%d%H%M%S"));
    gravar("emitido", nome, "w");
}

static const char *semCFe(const char *s) { return strncasecmp(s ? s : "", "CFe", 3) == 0 ? s + 3 : s ? s : ""; }

const char *AtivarSAT(int sessao, int subComando, const char *codigo, const char *cnpj, int uf)
{
    INICIO(sessao);
    char *a = ler("ativacao");
    free(a);
    if (a) return fim(sessao, "%d|04003|SAT já ativado.|0000||", sessao);
    char *s = texto("%s|%s|%d|%s", codigo ? codigo : "", cnpj ? cnpj : "", uf, agora("%Y%m%d"));
    gravar("ativacao", s, "w");
    free(s);
    return fim(sessao, "%d|04000|Ativado corretamente|0000||", sessao);
}

const char *ComunicarCertificadoICPBRASIL(int sessao, const char *codigo, const char *certificado)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "05");
    gravar("certificado", certificado ? certificado : "", "w");
    return fim(sessao, "%d|05000|Certificado transmitido com sucesso|0000|", sessao);
}

const char *EnviarDadosVenda(int sessao, const char *codigo, const char *xml)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "06");
    Venda v;
    char *cfe = autorizar(xml ? xml : "", &v, "<tpAmb>1</tpAmb>");
    if (!cfe) return fim(sessao, "%d|06010|0000|Erro de validação do conteúdo.|0000|", sessao);
    guardar(v.id.chave, cfe);
    gravar("ultima", v.id.chave, "w");
    char *b64 = base64(cfe, strlen(cfe));
    fim(sessao, "%d|06000|0000|Emitido com sucesso + conteúdo notas.|0000||%s|%s|CFe%s|%s|%s|%s",
        sessao, b64, v.data, v.id.chave, v.total, v.doc, v.qr);
    free(cfe); free(b64);
    return resposta;
}

/* Cancels the last sale only: the CF-e of cancellation takes the sale's emitter, total and
   date, and the identification the cancellation XML gives. */
const char *CancelarUltimaVenda(int sessao, const char *codigo, const char *chave, const char *xml)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "07");
    char *ultima = ler("ultima"), nome[64], *venda = NULL;
    if (ultima && *ultima && strcmp(ultima, semCFe(chave)) == 0) {
        snprintf(nome, sizeof nome, "CFe%s.xml", ultima);
        venda = ler(nome);
    }
    char *ideCanc = elemento(xml ? xml : "", "ide"), *dest = elemento(xml ? xml : "", "dest");
    char *emit = venda ? elemento(venda, "emit") : NULL;
    if (!venda || !ideCanc || !emit || !xml || !strstr(xml, "chCanc=")) {
        free(ultima); free(venda); free(ideCanc); free(dest); free(emit);
        return fim(sessao, "%d|07002|0000|Cupom inválido.|0000|", sessao);
    }
    Venda v;
    char data[16], hora[16], cnpj[32], qr[128], *i;
    identificar(&v.id, valor(emit, "CNPJ", cnpj, sizeof cnpj));
    valor(venda, "vCFe", v.total, sizeof v.total);
    if (!*valor(venda, "CPF", v.doc, sizeof v.doc)) valor(strstr(venda, "<dest>") ? strstr(venda, "<dest>") : "", "CNPJ", v.doc, sizeof v.doc);
    snprintf(v.data, sizeof v.data, "%s%s", v.id.data, v.id.hora);
    char *campos = texto("%s|%s|%s|%s", v.id.chave, v.data, v.total, v.doc), *sig = assinar(campos);
    snprintf(v.qr, sizeof v.qr, "%s", sig);
    snprintf(qr, sizeof qr, "<assinaturaQRCODE>%s</assinaturaQRCODE>", sig);
    ideCanc = editar(editar(ideCanc, "<ide>", 1, i = ide(&v.id, "")), "</signAC>", 1, qr);
    char *cfe = texto("<?xml version=\"1.0\" encoding=\"utf-8\"?><CFeCanc><infCFe Id=\"CFe%s\" versao=\"0.07\" chCanc=\"CFe%s\">"
                      "<dEmi>%s</dEmi><hEmi>%s</hEmi>%s%s%s<total><vCFe>%s</vCFe></total><infAdic /></infCFe>",
                      v.id.chave, ultima, valor(venda, "dEmi", data, sizeof data), valor(venda, "hEmi", hora, sizeof hora),
                      ideCanc, emit, dest ? dest : "<dest />", v.total);
    char *assinado = assinatura(cfe, &v.id), *pronto = texto("%s%s</CFeCanc>", cfe, assinado), *b64 = base64(pronto, strlen(pronto));
    guardar(v.id.chave, pronto);
    gravar("ultima", "", "w");
    fim(sessao, "%d|07000|0000|Cupom cancelado com sucesso + conteúdo CF-e-SAT cancelado.|0000||%s|%s|CFe%s|%s|%s|%s",
        sessao, b64, v.data, v.id.chave, v.total, v.doc, v.qr);
    free(ultima); free(venda); free(ideCanc); free(dest); free(emit); free(i); free(campos); free(sig);
    free(cfe); free(assinado); free(pronto); free(b64);
    return resposta;
}

const char *ConsultarSAT(int sessao)
{
    INICIO(sessao);
    return fim(sessao, "%d|08000|SAT em operação|0000|", sessao);
}

/* A test sale sent on to the tax authority: built as a sale, kept apart from the sales. */
const char *TesteFimAFim(int sessao, const char *codigo, const char *xml)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "09");
    Venda v;
    char *cfe = autorizar(xml ? xml : "", &v, "<tpAmb>2</tpAmb>");
    if (!cfe) return fim(sessao, "%d|09001|Erro de validação do conteúdo.|0000|", sessao);
    char *b64 = base64(cfe, strlen(cfe));
    fim(sessao, "%d|09000|Emitido com sucesso|0000||%s|%s|%s|CFe%s", sessao, b64, v.data, v.id.numero, v.id.chave);
    free(cfe); free(b64);
    return resposta;
}

const char *ConsultarStatusOperacional(int sessao, const char *codigo)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "10");
    char *rede = ler("rede.xml"), *emitido = ler("emitido"), *ativacao = ler("ativacao"), *bloqueio = ler("bloqueio");
    char c[7][64], ultimo[64] = "", *quando = emitido && strchr(emitido, '|') ? strchr(emitido, '|') + 1 : "";
    const char *tags[] = { "tipoLan", "lanIP", "lanMask", "lanGW", "lanDNS1", "lanDNS2" };
    for (int i = 0; i < 6; i++) valor(rede ? rede : "", tags[i], c[i], sizeof c[i]);
    if (emitido && strchr(emitido, '|')) snprintf(ultimo, sizeof ultimo, "CFe%.*s", (int)strcspn(emitido, "|"), emitido);
    const char *desde = ativacao && strrchr(ativacao, '|') ? strrchr(ativacao, '|') + 1 : agora("%Y%m%d");
    snprintf(c[6], sizeof c[6], "%s", desde);
    /* the last contact with SEFAZ: the last CF-e sent, else now (the device is connected) */
    fim(sessao, "%d|10000|Resposta com Sucesso.|0000||%s|%s|%s||%s|%s|%s|%s|CONECTADO|ALTO|2 GBytes|%s|%s|01.00.00|0.07|%s|%s|%s|%s|%s|%s|%d%s|%s",
        sessao, SERIE, c[0][0] ? c[0] : "DHCP", c[1], c[2], c[3], c[4], c[5], *ultimo ? "1 MBytes" : "0 MBytes",
        agora("%Y%m%d%H%M%S"), ultimo, ultimo, ultimo, quando, *quando ? quando : agora("%Y%m%d%H%M%S"), c[6], atoi(c[6]) / 10000 + 5, c[6] + 4,
        bloqueio && *bloqueio ? bloqueio : "0");
    free(rede); free(emitido); free(ativacao); free(bloqueio);
    return resposta;
}

const char *ConsultarNumeroSessao(int sessao, const char *codigo, int consultada)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "11");
    char nome[32];
    snprintf(nome, sizeof nome, "sessao.%d", consultada);
    char *r = ler(nome);
    if (!r) return fim(sessao, "%d|11003|Sessão não existe|0000|", sessao);
    fim(sessao, "%s", r);
    free(r);
    return resposta;
}

const char *ConfigurarInterfaceDeRede(int sessao, const char *codigo, const char *xml)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "12");
    gravar("rede.xml", xml ? xml : "", "w");
    return fim(sessao, "%d|12000|Rede Configurada com Sucesso|0000|", sessao);
}

const char *AssociarAssinatura(int sessao, const char *codigo, const char *cnpjs, const char *assinatura)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "13");
    char *s = texto("%s|%s", cnpjs ? cnpjs : "", assinatura ? assinatura : "");
    gravar("assinatura", s, "w");
    free(s);
    return fim(sessao, "%d|13000|0000|Assinatura do AC Registrada|0000|", sessao);
}

const char *AtualizarSoftwareSAT(int sessao, const char *codigo)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "14");
    return fim(sessao, "%d|14000|Software Atualizado com Sucesso|0000|", sessao);
}

const char *ExtrairLogs(int sessao, const char *codigo)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "15");
    char *log = ler("log");
    char *b64 = base64(log ? log : "", log ? strlen(log) : 0);
    fim(sessao, "%d|15000|Transferência completa|0000||%s", sessao, b64);
    free(log); free(b64);
    return resposta;
}

const char *BloquearSAT(int sessao, const char *codigo)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "16");
    gravar("bloqueio", "2", "w");
    return fim(sessao, "%d|16000|Equipamento SAT bloqueado com sucesso.|0000|", sessao);
}

const char *DesbloquearSAT(int sessao, const char *codigo)
{
    INICIO(sessao);
    CODIGO(sessao, codigo, "17");
    gravar("bloqueio", "0", "w");
    return fim(sessao, "%d|17000|Equipamento SAT desbloqueado com sucesso.|0000|", sessao);
}

const char *TrocarCodigoDeAtivacao(int sessao, const char *codigo, int opcao, const char *novo, const char *confirmacao)
{
    INICIO(sessao);
    if ((opcao == 1 && !ativado(codigo)) || !novo || !*novo || !confirmacao || strcmp(novo, confirmacao) != 0)
        return fim(sessao, "%d|18001|Código de ativação inválido|0000|", sessao);
    char *a = ler("ativacao"), *s = texto("%s%s", novo, a ? a + strcspn(a, "|") : "||35|");
    gravar("ativacao", s, "w");
    free(a); free(s);
    return fim(sessao, "%d|18000|Código de ativação alterado com sucesso.|0000|", sessao);
}
