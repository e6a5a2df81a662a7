/* Stand-in for the licensing library filechck.dll, with the exports clsProductActivation looks
 * up by name and the signatures its delegates declare. It licenses nothing: the audit reports
 * "never authorized", and activation, unlock/install, return, removal and export are all refused
 * with the library's own error codes. The information calls answer from this machine: the
 * computer ID and installation ID come from /etc/machine-id (and the library's own path), and the
 * host name is the licence-server stand-in on 127.0.0.1 (FILECHCK_HOST overrides it). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

/* Return codes, as clsProductActivation's CPROT_* constants name them. */
#define CPROT_OK 0
#define CPROT_BAD_UNLOCK_CODE (-3)
#define CPROT_PRODUCT_NOT_AUTHORIZED (-4)
#define CPROT_LICENSE_NUMBER_NOT_AUTHORIZED (-69)
/* Audit values written into AuditLicense's argument. */
#define CPROT_NEVER_AUTHORIZED 0

#define LIBRARY_VERSION 593 /* 5.9.3: the lowest version for which the callers use every export */
#define DEFAULT_HOST "127.0.0.1:18081"

static unsigned long long fnv1a(unsigned long long h, const char *s)
{
    for (; *s; s++) {
        h ^= (unsigned char)*s;
        h *= 1099511628211ULL;
    }
    return h;
}

/* The machine's identity: the text of /etc/machine-id (or the host name when it is missing). */
static void machine_id(char *buf, size_t size)
{
    FILE *f = fopen("/etc/machine-id", "r");
    buf[0] = '\0';
    if (f) {
        if (fgets(buf, (int)size, f) == NULL)
            buf[0] = '\0';
        fclose(f);
    }
    buf[strcspn(buf, "\r\n")] = '\0';
    if (buf[0] == '\0' && gethostname(buf, size) != 0)
        buf[0] = '\0';
}

int ReturnVersion(void)
{
    return LIBRARY_VERSION;
}

int GetHostName(char *hostName)
{
    const char *host = getenv("FILECHCK_HOST");
    if (hostName == NULL)
        return CPROT_OK;
    snprintf(hostName, 100, "%s", host && *host ? host : DEFAULT_HOST);
    return CPROT_OK;
}

/* 16 hexadecimal digits from the machine id. */
int GetComputerID(char *computerID)
{
    char id[256];
    if (computerID == NULL)
        return CPROT_OK;
    machine_id(id, sizeof id);
    snprintf(computerID, 100, "%016llX", fnv1a(14695981039346656037ULL, id));
    return CPROT_OK;
}

/* 16 decimal digits from the machine id and the directory this library is installed in. */
int DisplayInstallationID(char *installationID)
{
    char id[256];
    Dl_info self;
    unsigned long long h;
    if (installationID == NULL)
        return CPROT_OK;
    machine_id(id, sizeof id);
    h = fnv1a(14695981039346656037ULL, id);
    if (dladdr((void *)DisplayInstallationID, &self) && self.dli_fname)
        h = fnv1a(h, self.dli_fname);
    snprintf(installationID, 100, "%016llu", h % 10000000000000000ULL);
    return CPROT_OK;
}

/* Nothing was ever authorized on this machine. */
int AuditLicense(int *value)
{
    if (value)
        *value = CPROT_NEVER_AUTHORIZED;
    return CPROT_PRODUCT_NOT_AUTHORIZED;
}

/* No licence, so no expiry date: every part is 0. */
int ViewExpirationDate(int *month, int *day, int *year)
{
    if (month)
        *month = 0;
    if (day)
        *day = 0;
    if (year)
        *year = 0;
    return CPROT_PRODUCT_NOT_AUTHORIZED;
}

/* No licence, so no uses left. The counter argument is read by nobody here. */
int ViewUses(int *useCounter)
{
    (void)useCounter;
    return 0;
}

/* 0: licences are activated by licence number, not by certificate. */
int UsesLicenseCertificate(void)
{
    return 0;
}

/* 0: activation over the internet or manually. */
int GetActivationMethod(void)
{
    return 0;
}

/* The proxy credentials are taken; nothing here goes over the network. */
int EnterAuthenticationInformation(char *proxyUsername, char *proxyPassword)
{
    (void)proxyUsername;
    (void)proxyPassword;
    return CPROT_OK;
}

int InternetActivate(const char *licenseCode, char *proxyServer, int portNumber)
{
    (void)licenseCode;
    (void)proxyServer;
    (void)portNumber;
    return CPROT_LICENSE_NUMBER_NOT_AUTHORIZED;
}

int InstallLicense(const char *unlockCode)
{
    (void)unlockCode;
    return CPROT_BAD_UNLOCK_CODE;
}

int ReturnLicense(const char *licenseCode, char *proxyServer, int portNumber)
{
    (void)licenseCode;
    (void)proxyServer;
    (void)portNumber;
    return CPROT_PRODUCT_NOT_AUTHORIZED;
}

int RemoveLicense(char *removalCode)
{
    if (removalCode)
        removalCode[0] = '\0';
    return CPROT_PRODUCT_NOT_AUTHORIZED;
}

int ExportLicense(const char *licenseNumber, char *returnCode)
{
    (void)licenseNumber;
    if (returnCode)
        returnCode[0] = '\0';
    return CPROT_PRODUCT_NOT_AUTHORIZED;
}
