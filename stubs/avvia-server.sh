#!/bin/bash
# Stands in for the vendor's SQL Server: starts the local PostgreSQL (run as root) and creates the
# role syderel and the central databases DBUtentiSyderel and WebServiceSyderel, with no accounts.
set -e
B=/usr/lib/postgresql/15/bin D=/var/tmp/syderel-pg
pg() { runuser -u postgres -- "$@"; }
q() { pg $B/psql -h /tmp -p 5432 -qtA -v ON_ERROR_STOP=1 "$@"; }
[ -f $D/PG_VERSION ] || { mkdir -p $D; chown postgres: $D; pg $B/initdb -D $D -E UTF8 --locale=C.UTF-8 --auth-local=trust --auth-host=scram-sha-256 >/dev/null; }
pg $B/pg_ctl -D $D status >/dev/null 2>&1 || pg $B/pg_ctl -D $D -w -l /var/tmp/syderel-pg.log -o "-h 127.0.0.1 -p 5432 -k /tmp" start >/dev/null
[ "$(q -c "select 1 from pg_roles where rolname='syderel'")" ] || q -c "create role syderel login createdb password 'syderel'"
crea() {
  [ "$(q -c "select 1 from pg_database where datname='$1'")" ] && return
  q -c "create database $1 owner syderel"
  PGPASSWORD=syderel $B/psql -h 127.0.0.1 -p 5432 -U syderel -d $1 -q -v ON_ERROR_STOP=1 -c "$2"
}
crea dbutentisyderel "create table tabellautenti (username varchar(255), password varchar(255), nomedatabase varchar(255), idstruttura varchar(20), passwordutentemasterapp varchar(50), statoattivazione varchar(20), scadenzalicenza timestamp, partitaiva varchar(30), ragionesociale varchar(255), indirizzo varchar(255), cap varchar(10), comune varchar(255), provincia varchar(10));
create table tabellaconfigurazioni (indice serial primary key, versioneonline varchar(10), versioneminima varchar(10));
create table tabellalogaccessi (indice serial primary key, dataaccesso timestamp, idstruttura varchar(20), utente varchar(255), partitaiva varchar(20));"
crea webservicesyderel "create table tokens (idstruttura varchar(20), codiceospite varchar(20), token varchar(255), nomedb varchar(255), attivo smallint, role varchar(20), staylogin smallint, ragionesociale varchar(255), riepilogoweb smallint);"
